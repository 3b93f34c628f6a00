Imports System.Net
Imports System.Drawing.Drawing2D.GraphicsPath
Imports System.IO
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses what to do from the "UpdateDownloaded" marker and the two state fields. With the
    ''' marker it finishes or retries an update; without it, it starts the download worker, asking
    ''' first when state 5 finds a file already on disk. The update and addon paths share des,
    ''' worker, curBytes and totBytes.
    ''' </summary>
    Public Sub UpdateProgram()

        ' CancelAsync in UpdateComplete throws unless this is True, so it is set on every call
        ' before any RunWorkerAsync below.
        worker.WorkerSupportsCancellation = True
        Dim fileExists As Boolean
        Dim updateDownloaded As Boolean

        Dim answer As String

        ' The update takes precedence: when UpdateState and AddonState are both 1 or 5, des gets
        ' the update file's path. With neither state at 1 or 5, des keeps whatever it held before.
        If UpdateState = 1 Or UpdateState = 5 Then
            des = LocalBaseFolder & LocalUpdateFolder & NehrimUpdateFile
        ElseIf AddonState = 1 Or AddonState = 5 Then
            des = LocalBaseFolder & LocalAddonContentFolder & NehrimAddonFile
        End If

        ' UpdateComplete writes this empty marker once an update download ends, so finding it here
        ' means a download ended on an earlier run.
        fileExists = My.Computer.FileSystem.FileExists(LocalBaseFolder & LocalUpdateFolder & "UpdateDownloaded")

        If fileExists = True Then

            updateDownloaded = My.Computer.FileSystem.FileExists(LocalBaseFolder & LocalUpdateFolder & NehrimUpdateFile)

            ' Marker and installer are both present, so every main button is disabled while the
            ' installer is launched and the launcher exits.
            If updateDownloaded = True Then

                ButtonUninstall.Enabled = False
                UpdateDetails.Enabled = False
                ButtonStartNehrim.Enabled = False
                ButtonUpdate.Enabled = False
                ButtonSettings.Enabled = False
                ButtonPluginData.Enabled = False
                ButtonExitLauncher.Enabled = False

                UpdateState = 0

                MsgBox(MsgUpdateFinish01Note)
                Process.Start(LocalBaseFolder & LocalUpdateFolder & NehrimUpdateFile, vbNormalNoFocus)
                ' ReadyForExit ends the process with End, so UpdateProgram never returns from this
                ' branch.
                ReadyForExit()

            Else

                ' The marker is present but the installer is not. The file name is reset to
                ' NehrimUpdateName and the marker is removed, so the Update button's click, made
                ' with DeactivateQuestion set to 1, no longer finds the marker.
                NehrimUpdateFile = NehrimUpdateName
                My.Computer.FileSystem.DeleteFile(LocalBaseFolder & LocalUpdateFolder & "UpdateDownloaded")
                DeactivateQuestion = 1
                ButtonUpdate.PerformClick()

            End If

        Else


            If UpdateState = 1 Then

                ' State 1 starts the worker straight away, with curBytes and totBytes as they
                ' stand.
                worker.RunWorkerAsync()

            ElseIf UpdateState = 5 Then

                ' With state 5 but no file on disk, nothing starts and UpdateState stays 5.
                If IO.File.Exists(LocalBaseFolder & LocalUpdateFolder & NehrimUpdateFile) Then

                    ' DialogResult Yes, No and Cancel carry the same numbers (6, 7, 2) as vbYes,
                    ' vbNo and vbCancel, which the comparisons below rely on. Closing the dialog
                    ' with its X returns Cancel.
                    answer = MessageBox.Show(MsgUpdateContinue01Note, MsgUpdateContinue02Note, MessageBoxButtons.YesNoCancel)

                    If answer = vbYes Then

                        ' Yes seeds both counters with the length of the file on disk, so a
                        ' 1048576-byte file gives curBytes = totBytes = 1048576 before the worker
                        ' starts. ReadAllBytes loads the whole file into memory just to take its
                        ' length.
                        curBytes = File.ReadAllBytes(LocalBaseFolder & LocalUpdateFolder & NehrimUpdateFile).Length
                        totBytes = curBytes
                        worker.RunWorkerAsync()
                        ' Repaints the Update button at once instead of waiting for the next paint
                        ' message.
                        ButtonUpdate.Refresh()

                    ElseIf answer = vbNo Then

                        ' No starts the worker without touching curBytes or totBytes.
                        worker.RunWorkerAsync()

                    ElseIf answer = vbCancel Then

                        ' Cancel restores the default file name, clears the state and returns
                        ' before the addon checks below.
                        NehrimUpdateFile = NehrimUpdateName
                        UpdateState = 0
                        Exit Sub

                    End If

                End If

            End If

            If AddonState = 1 Then

                worker.RunWorkerAsync()

            ElseIf AddonState = 5 Then

                ' Unlike the update path, an existing addon file is taken without asking and its
                ' length seeds both counters. Without the file nothing starts.
                If IO.File.Exists(LocalBaseFolder & LocalAddonContentFolder & NehrimAddonFile) Then

                    curBytes = IO.File.ReadAllBytes(LocalBaseFolder & LocalAddonContentFolder & NehrimAddonFile).Length
                    totBytes = curBytes
                    worker.RunWorkerAsync()

                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Finishes whichever download was active, checking the addon first. Each branch releases the
    ''' worker and the streams fos and bis, leaves an empty marker file, starts the downloaded file
    ''' and ends the process.
    ''' </summary>
    Private Sub UpdateComplete()
        worker.CancelAsync()
        worker.Dispose()

        If AddonState >= 1 Then

            AddonState = 0

            ' New StreamWriter creates the file, or empties an existing one, and Close writes
            ' nothing. This leaves an empty file named after the current addon number in the addon
            ' folder.
            Dim sw As New IO.StreamWriter(LocalBaseFolder & LocalAddonContentFolder & MaskConnectionMainForm.CurrentAddonNumber)
            sw.Close()

            ' Both streams are closed before the downloaded file is started and the process ends.
            fos.Close()
            bis.Close()

            Process.Start(LocalBaseFolder & LocalAddonContentFolder & NehrimAddonFile, vbNormalNoFocus)

            ' ReadyForExit already ends the process, so the End after it is never reached.
            ReadyForExit()
            End

        Else

            ' Reached only when AddonState is below 1.
            If UpdateState >= 1 Then

                UpdateState = 0

                ButtonUninstall.Enabled = False
                UpdateDetails.Enabled = False
                ButtonStartNehrim.Enabled = False
                ButtonSettings.Enabled = False
                ButtonUpdate.Enabled = False
                ButtonPluginData.Enabled = False
                ButtonExitLauncher.Enabled = False

                ' UpdateProgram looks for this empty marker on its next run. If the installer is
                ' still present, it launches the installer instead of downloading again.
                Dim sw2 As New IO.StreamWriter(LocalBaseFolder & LocalUpdateFolder & "UpdateDownloaded")
                sw2.Close()

                NehrimLauncherMainLabel.Text = MsgUpdateFinish02Label
                ' MsgBox blocks until the user closes it, so the label and message show before the
                ' installer starts.
                MsgBox(MsgUpdateFinish02Note, MsgBoxStyle.Information)

                fos.Close()
                bis.Close()

                Process.Start(LocalBaseFolder & LocalUpdateFolder & NehrimUpdateFile, vbNormalNoFocus)
                ' Disposing the form and then End stop the process here: the same steps as
                ' ReadyForExit, minus disposing myWebClientCL.
                Me.Dispose()

                End

            End If

        End If

    End Sub

    ''' <summary>
    ''' Relative paths resolve against the current working directory. Without a "Data/" folder, the
    ''' plugin-data and uninstall buttons are disabled; start and settings are disabled only if
    ''' "Oblivion.exe" is also missing. An existing Data folder leaves all four untouched.
    ''' </summary>
    Private Sub StartUpDirectoryCheck()

        Dim dirExists As Boolean
        dirExists = My.Computer.FileSystem.DirectoryExists("Data/")

        If dirExists = True Then

        Else

            ButtonPluginData.Enabled = False
            ButtonUninstall.Enabled = False

            dirExists = My.Computer.FileSystem.FileExists("Oblivion.exe")

            If dirExists = True Then

            Else

                ButtonStartNehrim.Enabled = False
                ButtonSettings.Enabled = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Creates each of the three working folders that is missing. CreateDirectory also creates
    ''' missing parent folders, so the base folder need not exist beforehand.
    ''' </summary>
    Private Sub StartUpFolderCreate()

        Dim dirExists As Boolean

        dirExists = My.Computer.FileSystem.DirectoryExists(LocalBaseFolder & LocalLanguageFolder & LocalCLPicFolder)

        If dirExists = True Then

        Else
            My.Computer.FileSystem.CreateDirectory(LocalBaseFolder & LocalLanguageFolder & LocalCLPicFolder)
        End If


        dirExists = My.Computer.FileSystem.DirectoryExists(LocalBaseFolder & LocalAddonContentFolder)

        If dirExists = True Then

        Else
            My.Computer.FileSystem.CreateDirectory(LocalBaseFolder & LocalAddonContentFolder)
        End If


        dirExists = My.Computer.FileSystem.DirectoryExists(LocalBaseFolder & LocalUpdateFolder)

        ' Has the same effect as the If/Else blocks above: the folder is created only when
        ' missing.
        If dirExists = True Then Exit Sub

        My.Computer.FileSystem.CreateDirectory(LocalBaseFolder & LocalUpdateFolder)

    End Sub

    ''' <summary>
    ''' Runs only with Server3AvailableState of 1 or more; otherwise nothing happens, not even
    ''' ReadyForCL. The info file is downloaded when there is no local copy, or when the server's
    ''' copy is newer or a different size. A matching copy goes straight to ReadyForCL.
    ''' </summary>
    Sub StartInfollReader()

        If Server3AvailableState >= 1 Then

            Dim target As New Uri(InfSource & NehrimInfollSur)
            Dim dest As String = LocalSettings & NehrimInfollSur

            Try

                Dim fileExists As Boolean
                fileExists = My.Computer.FileSystem.FileExists(dest)

                If fileExists = False Then

                    ' Asynchronous: myWebClientInfoll_DownloadFileCompleted carries on once the
                    ' file is written.
                    myWebClientInfoll.DownloadFileAsync(target, dest)

                Else

                    ' This request runs synchronously on the calling thread. GetResponse throws
                    ' for error statuses, and the Catch below handles them.
                    Dim WebRequestInfoll As HttpWebRequest = HttpWebRequest.Create(target)
                    Dim WebResponseInfoll As HttpWebResponse = WebRequestInfoll.GetResponse
                    Dim FileDate As Object
                    Dim ServDate As Object
                    Dim CurFileSize As String
                    Dim ServFileSize As String

                    If WebResponseInfoll.StatusCode = System.Net.HttpStatusCode.OK Then

                        fileExists = My.Computer.FileSystem.FileExists(dest)

                        If fileExists = True Then

                            ' FileDate is the local last-write time. LastModified is the current
                            ' time when the server sends no Last-Modified header, which then makes
                            ' the local copy look older and forces a download.
                            FileDate = FileDateTime(dest)
                            ServDate = WebResponseInfoll.LastModified
                            ' Both sizes are stored as Strings, so the test below compares their
                            ' text. "2048" equals "2048", while a ContentLength of -1 for an
                            ' unknown length gives "-1" and forces a download.
                            CurFileSize = My.Computer.FileSystem.GetFileInfo(dest).Length
                            ServFileSize = WebResponseInfoll.ContentLength

                            ' The response body is never read: the request is dropped once the
                            ' headers are known, before any new download starts.
                            WebRequestInfoll.Abort()
                            WebResponseInfoll.Close()

                            If FileDate < ServDate Or CurFileSize <> ServFileSize Then

                                myWebClientInfoll.DownloadFileAsync(target, dest)

                            Else

                                ReadyForCL()

                            End If

                        Else

                            myWebClientInfoll.DownloadFileAsync(target, dest)

                        End If

                    End If


                End If

            Catch ex As Exception
                ' Without an answer from the server, the info file from an earlier start is read.
                If My.Computer.FileSystem.FileExists(dest) Then StartInfollModReader()
                Exit Sub
            End Try

        End If


    End Sub

    Private Sub myWebClientInfoll_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles myWebClientInfoll.DownloadFileCompleted

        ' A failed download leaves nothing to read: the window keeps its own picture, as without the server.
        If e.Error Is Nothing And Not e.Cancelled Then StartInfollModReader() Else ReadyForCL()
        myWebClientInfoll.Dispose()

    End Sub

    ''' <summary>
    ''' Parses the info file's key=value lines into the form's fields, counts the non-empty picture
    ''' URLs into CLCountAvailPics, then calls ReadyForCL. LocalLines holds each line's key (the
    ''' text before its first '='), and TotalLines holds the whole line at the same index, so
    ''' IndexOf on a key finds the full line.
    ''' </summary>
    Sub StartInfollModReader()

        ' Reset first so that a repeated read counts from zero.
        CLCountAvailPics = 0

        ' start Reader
        Dim CurrentLine As String
        ' Both arrays have indices 0 to 50, room for 51 lines.
        Dim LocalLines(50) As String
        Dim LocLine As Byte = 0
        Dim TotalLines(50) As String
        Dim line_fields(1) As String
        Dim InfollReader As StreamReader

        InfollReader = New StreamReader(LocalSettings & NehrimInfollSur)

        While Not InfollReader.EndOfStream

            CurrentLine = InfollReader.ReadLine()
            TotalLines(LocLine) = CurrentLine
            ' A line without '=' gives a one-element array, whose key is the whole line.
            line_fields = CurrentLine.Split("=")
            LocalLines(LocLine) = line_fields(0)
            LocLine = LocLine + 1

        End While

        InfollReader.Close()

        Dim indexFeat1 = Array.IndexOf(LocalLines, "feat1")
        ' Once this On Error Resume Next runs, it stays in force for the rest of the method. A
        ' missing key makes IndexOf return -1 and TotalLines(-1) throw; the error is skipped, so
        ' Feat1 keeps its earlier value and the Replace still runs on it.
        On Error Resume Next : Feat1 = TotalLines(indexFeat1)
        ' Replace removes every "feat1=" in the line. Only the key text is removed, so a value
        ' such as "a=b" survives whole.
        Feat1 = Feat1.Replace("feat1=", "")

        Dim indexFeat2 = Array.IndexOf(LocalLines, "feat2")
        On Error Resume Next : Feat2 = TotalLines(indexFeat2)
        Feat2 = Feat2.Replace("feat2=", "")

        Dim indexFeat3 = Array.IndexOf(LocalLines, "feat3")
        On Error Resume Next : Feat3 = TotalLines(indexFeat3)
        Feat3 = Feat3.Replace("feat3=", "")

        Dim indexFeat4 = Array.IndexOf(LocalLines, "feat4")
        On Error Resume Next : Feat4 = TotalLines(indexFeat4)
        Feat4 = Feat4.Replace("feat4=", "")

        UpdateChanges.Text = Feat1 & vbNewLine & vbNewLine & Feat2 & vbNewLine & vbNewLine & Feat3 & vbNewLine & vbNewLine & Feat4

        Dim indexModName = Array.IndexOf(LocalLines, "modnam")
        On Error Resume Next : ModNam = TotalLines(indexModName)
        ' For example, the line "modnam=Example" is found under the key "modnam" and leaves
        ' "Example" as the link text.
        ModNam = ModNam.Replace("modnam=", "")
        ModAwardLink.Text = ModNam

        Dim indexModUrl = Array.IndexOf(LocalLines, "modurl")
        On Error Resume Next : MsgModAwardURL = TotalLines(indexModUrl)
        MsgModAwardURL = MsgModAwardURL.Replace("modurl=", "")

        Dim indexlcpicurl1 = Array.IndexOf(LocalLines, "lcpicurl1")
        On Error Resume Next : LCPic1Url = TotalLines(indexlcpicurl1)
        LCPic1Url = LCPic1Url.Replace("lcpicurl1=", "")
        ' An empty string equals vbNullString in VB, so an empty URL is not counted. With all six
        ' URLs set, CLCountAvailPics reaches 6, the most that ChangeContentImage has cases for.
        If LCPic1Url <> vbNullString Then CLCountAvailPics = CLCountAvailPics + 1

        Dim indexlcpicurl2 = Array.IndexOf(LocalLines, "lcpicurl2")
        On Error Resume Next : LCPic2Url = TotalLines(indexlcpicurl2)
        LCPic2Url = LCPic2Url.Replace("lcpicurl2=", "")
        If LCPic2Url <> vbNullString Then CLCountAvailPics = CLCountAvailPics + 1


        Dim indexlcpicurl3 = Array.IndexOf(LocalLines, "lcpicurl3")
        On Error Resume Next : LCPic3Url = TotalLines(indexlcpicurl3)
        LCPic3Url = LCPic3Url.Replace("lcpicurl3=", "")
        If LCPic3Url <> vbNullString Then CLCountAvailPics = CLCountAvailPics + 1

        Dim indexlcpicurl4 = Array.IndexOf(LocalLines, "lcpicurl4")
        On Error Resume Next : LCPic4Url = TotalLines(indexlcpicurl4)
        LCPic4Url = LCPic4Url.Replace("lcpicurl4=", "")
        If LCPic4Url <> vbNullString Then CLCountAvailPics = CLCountAvailPics + 1

        Dim indexlcpicurl5 = Array.IndexOf(LocalLines, "lcpicurl5")
        On Error Resume Next : LCPic5Url = TotalLines(indexlcpicurl5)
        LCPic5Url = LCPic5Url.Replace("lcpicurl5=", "")
        If LCPic5Url <> vbNullString Then CLCountAvailPics = CLCountAvailPics + 1

        Dim indexlcpicurl6 = Array.IndexOf(LocalLines, "lcpicurl6")
        On Error Resume Next : LCPic6Url = TotalLines(indexlcpicurl6)
        LCPic6Url = LCPic6Url.Replace("lcpicurl6=", "")
        If LCPic6Url <> vbNullString Then CLCountAvailPics = CLCountAvailPics + 1

        Dim indexvidurl = Array.IndexOf(LocalLines, "vidurl")
        On Error Resume Next : Vidurl = TotalLines(indexvidurl)
        Vidurl = Vidurl.Replace("vidurl=", "")

        Dim indexvid1 = Array.IndexOf(LocalLines, "vid1")
        On Error Resume Next : vid1 = TotalLines(indexvid1)
        vid1 = vid1.Replace("vid1=", "")

        Dim indexvid2 = Array.IndexOf(LocalLines, "vid2")
        On Error Resume Next : vid2 = TotalLines(indexvid2)
        vid2 = vid2.Replace("vid2=", "")

        Dim indexvid3 = Array.IndexOf(LocalLines, "vid3")
        On Error Resume Next : vid3 = TotalLines(indexvid3)
        vid3 = vid3.Replace("vid3=", "")

        Dim indexvid4 = Array.IndexOf(LocalLines, "vid4")
        On Error Resume Next : vid4 = TotalLines(indexvid4)
        vid4 = vid4.Replace("vid4=", "")

        Dim indexvid5 = Array.IndexOf(LocalLines, "vid5")
        On Error Resume Next : vid5 = TotalLines(indexvid5)
        vid5 = vid5.Replace("vid5=", "")

        Dim indexweb1 = Array.IndexOf(LocalLines, "web1")
        On Error Resume Next : web1 = TotalLines(indexweb1)
        web1 = web1.Replace("web1=", "")

        Dim indexweb2 = Array.IndexOf(LocalLines, "web2")
        On Error Resume Next : web2 = TotalLines(indexweb2)
        web2 = web2.Replace("web2=", "")

        Dim indexweb3 = Array.IndexOf(LocalLines, "web3")
        On Error Resume Next : web3 = TotalLines(indexweb3)
        web3 = web3.Replace("web3=", "")

        Dim indexweb4 = Array.IndexOf(LocalLines, "web4")
        On Error Resume Next : web4 = TotalLines(indexweb4)
        web4 = web4.Replace("web4=", "")

        Dim indexweb5 = Array.IndexOf(LocalLines, "web5")
        On Error Resume Next : web5 = TotalLines(indexweb5)
        web5 = web5.Replace("web5=", "")

        Dim indexweb6 = Array.IndexOf(LocalLines, "web6")
        On Error Resume Next : web6 = TotalLines(indexweb6)
        web6 = web6.Replace("web6=", "")

        Dim indexweb7 = Array.IndexOf(LocalLines, "web7")
        On Error Resume Next : web7 = TotalLines(indexweb7)
        web7 = web7.Replace("web7=", "")

        Dim indexweb8 = Array.IndexOf(LocalLines, "web8")
        On Error Resume Next : web8 = TotalLines(indexweb8)
        web8 = web8.Replace("web8=", "")

        ' Runs after every field is read, so ReadyForCL sees the fresh CLCountAvailPics and
        ' LCPic1Url.
        ReadyForCL()

    End Sub

    ''' <summary>
    ''' Fewer than two pictures hide the Next button and leave the rotation timer off; two or more
    ''' start the timer.
    ''' </summary>
    Private Sub ReadyForCL()

        If CLCountAvailPics <= 1 Then

            ButtonCNext.Visible = False

        ElseIf CLCountAvailPics >= 2 Then

            StartLCPicTimer()
            ButtonCNext.Visible = True

        End If


        ' With Server3AvailableState 0 and no first URL, the built-in lc_00 resource is shown and
        ' web2 becomes LCPic1Url. With the server available, a first URL starts the download chain
        ' through DownloadLCPics.
        If Server3AvailableState = 0 Then

            If LCPic1Url = vbNullString Then

                LCPictureBox.Image = My.Resources.lc_00 : LCPic1Url = web2

            End If

        ElseIf Server3AvailableState >= 1 Then

            If LCPic1Url <> vbNullString Then

                DownloadLCPics()

            ElseIf LCPic1Url = vbNullString Then

                LCPictureBox.Image = My.Resources.lc_00
                LCPic1Url = web2

            End If

        End If


    End Sub

    Private Sub DownloadLCPics()

        ' Downloads only when the connection checkbox on MaskConnectionMainForm is checked;
        ' otherwise the picture box keeps what ReadyForCL set.
        If MaskConnectionMainForm.ConnectionServerCheckBox.Checked = True Then

            ' BackgroundWorker1_DoWork does nothing unless WorkOnPics is 1.
            WorkOnPics = 1
            ' The next picture is asked for while the worker is still busy with the last one (from
            ' its DoWork or its download's completion), so the work then runs on that thread.
            If BackgroundWorker1.IsBusy Then BackgroundWorker1_DoWork(BackgroundWorker1, Nothing) Else BackgroundWorker1.RunWorkerAsync()

        End If

    End Sub

    ''' <summary>
    ''' Fetches one picture per call, chosen by PicCounter, then passes on to CLDoNext, either
    ''' directly or from myWebClientCL's completion. e is not used, so the direct call with Nothing
    ''' runs the same way.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If WorkOnPics = 1 Then

            ' For example, PicCounter 3 gives "lc_03.png" both on the server and on disk.
            Dim target As New Uri(PicSource & "lc_0" & PicCounter & ".png")
            Dim dest As String = LocalSettings & LocalCLPicFolder & "lc_0" & PicCounter & ".png"

            Try

                Dim fileExists As Boolean
                fileExists = My.Computer.FileSystem.FileExists(dest)

                If fileExists = False Then

                    ' Missing locally: the download's completion handler calls CLDoNext.
                    myWebClientCL.DownloadFileAsync(target, dest)

                Else

                    Dim WebRequestLCPics As HttpWebRequest = HttpWebRequest.Create(target)
                    Dim WebResponseLCPics As HttpWebResponse = WebRequestLCPics.GetResponse
                    Dim FileDate As Object
                    Dim ServDate As Object
                    Dim CurFileSize As String
                    Dim ServFileSize As String

                    If WebResponseLCPics.StatusCode = System.Net.HttpStatusCode.OK Then

                        fileExists = My.Computer.FileSystem.FileExists(dest)

                        If fileExists = True Then

                            FileDate = FileDateTime(dest)
                            ServDate = WebResponseLCPics.LastModified
                            CurFileSize = My.Computer.FileSystem.GetFileInfo(dest).Length
                            ServFileSize = WebResponseLCPics.ContentLength

                            WebRequestLCPics.Abort()
                            WebResponseLCPics.Close()

                            ' Only the size is compared here, not the date as for the info file,
                            ' and the sizes are again Strings compared as text.
                            If CurFileSize <> ServFileSize Then

                                myWebClientCL.DownloadFileAsync(target, dest)

                            ElseIf CurFileSize = ServFileSize Then

                                ' Same size: the local picture is kept and CLDoNext runs at once
                                ' on this thread.
                                CLDoNext()

                            End If

                        Else

                            myWebClientCL.DownloadFileAsync(target, dest)

                        End If

                    End If

                End If

            Catch ex As Exception
                ' A picture the server does not answer for is passed over, as a failed download is.
                CLDoNext()
                Exit Sub
            End Try

        End If

    End Sub

    Private Sub myWebClientCL_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles myWebClientCL.DownloadFileCompleted
        ' Every completion, failed or cancelled too, moves on to the next picture.
        CLDoNext()
    End Sub

    ''' <summary>
    ''' Shows picture 1 again and downloads the next one while PicCounter stays below
    ''' CLCountAvailPics. Starting from PicCounter 0 with three pictures, lc_00 to lc_02 are
    ''' fetched; after the third, PicCounter is 3 and the chain stops.
    ''' </summary>
    Private Sub CLDoNext()

        PicCounter = (PicCounter + 1)
        ' ClickCount 1 means lc_00.png, so each finished download shows the first picture and
        ' restarts the rotation from it.
        ClickCount = 1
        ChangeContentImage()

        If PicCounter >= 1 And PicCounter < CLCountAvailPics Then

            DownloadLCPics()

        End If


    End Sub

    ''' <summary>
    ''' The tick handler counts CountDownLabel down from CLPicCountDownSecs, once per 1000 ms
    ''' interval.
    ''' </summary>
    Sub StartLCPicTimer()

        LCPicTimer.Start()
        CountDownLabel.Text = CLPicCountDownSecs
        LCPicTimer.Interval = 1000

    End Sub

    Private Sub LCPicTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LCPicTimer.Tick

        ' The label's text is the counter itself: late binding turns "5" into 5, subtracts 1 and
        ' writes "4" back.
        CountDownLabel.Text = CountDownLabel.Text - 1

        ' At zero the countdown restarts and the next picture shows.
        If CountDownLabel.Text = 0 Then

            CountDownLabel.Text = CLPicCountDownSecs
            ClickCount = ClickCount + 1
            ChangeContentImage()

        ElseIf ClickCount > CLCountAvailPics Then

            ' Going past the count is caught only on a later tick. With three pictures, ClickCount
            ' 4 first reaches ChangeContentImage, which tries lc_03.png, and one second later it
            ' is set back to 1.
            ClickCount = ClickCount - CLCountAvailPics
            ClickCount = 1
            ChangeContentImage()

        End If


    End Sub

    ''' <summary>
    ''' A click shows the next picture and restarts the countdown. Past the last picture, it wraps
    ''' to the first at once, calling ChangeContentImage a second time.
    ''' </summary>
    Private Sub ButtonCNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCNext.Click

        CountDownLabel.Text = CLPicCountDownSecs
        ClickCount = ClickCount + 1
        ChangeContentImage()

        If ClickCount > CLCountAvailPics Then

            ClickCount = 1
            ChangeContentImage()

        End If

    End Sub

    ''' <summary>
    ''' Maps ClickCount 1 to 6 onto lc_00.png to lc_05.png in LCPicPath. Any other value matches no
    ''' case and leaves the picture as it is.
    ''' </summary>
    Private Sub ChangeContentImage()

        ' A missing or unreadable file makes New Bitmap throw; the error is skipped and the box
        ' keeps its old image.
        On Error Resume Next

        ' The downloaded pictures' completion calls this on a worker thread; the picture changes on the UI thread.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf ChangeContentImage)) : Exit Sub

        ' ClickCount is compared with the string cases by value, so the number 2 matches "2".
        Select Case ClickCount

            Case "1"
                LCPictureBox.Image = New Bitmap(LCPicPath & "lc_00.png")
            Case "2"
                LCPictureBox.Image = New Bitmap(LCPicPath & "lc_01.png")
            Case "3"
                LCPictureBox.Image = New Bitmap(LCPicPath & "lc_02.png")
            Case "4"
                LCPictureBox.Image = New Bitmap(LCPicPath & "lc_03.png")
            Case "5"
                LCPictureBox.Image = New Bitmap(LCPicPath & "lc_04.png")
            Case "6"
                LCPictureBox.Image = New Bitmap(LCPicPath & "lc_05.png")

        End Select

    End Sub

    Private Sub LCPictureBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCPictureBox.MouseEnter

        ' The button is made a child of the picture box so that its Transparent back colour shows
        ' the picture beneath. The point (-1, -1) is relative to the picture box.
        LCPictureButton.Parent = LCPictureBox
        LCPictureButton.BackColor = Color.Transparent
        LCPictureButton.Location = New Point(-1, -1)
        LCPictureButton.Visible = True

    End Sub

    Private Sub LCPictureButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCPictureButton.MouseLeave

        ' The hover overlay is shared: entering or leaving the picture's button sets or clears
        ' lc_Over on both it and ButtonCNext.
        LCPictureButton.Image = Nothing
        ButtonCNext.Image = Nothing

    End Sub

    Private Sub LCPictureButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCPictureButton.MouseEnter

        LCPictureButton.Image = My.Resources.lc_Over
        ButtonCNext.Image = My.Resources.lc_Over

    End Sub

    Private Sub ButtonCNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCNext.MouseEnter

        ' Hover changes BackgroundImage, leaving Image free for the overlay set from the picture's
        ' button.
        ButtonCNext.BackgroundImage = My.Resources.lcbuttonarrowOver

    End Sub

End Class
