' Drives a video panel: fixed trailer buttons set a URL and hand it to an embedded Flash player,
' while a user button plays entries from a downloaded text list. On the first load with the server
' state at least 1, CheckVideoFile fetches "yuvi.txt" into the local settings folder if it is
' missing or older than the server copy. The download's completion handler, or a current local
' copy, then leads to VideoChoice. VideoChoice rereads the list on every call and does one of
' three things: draws a random entry, plays the entry at the index set by Next or Previous, or
' plays the release trailer right after a download. All playback goes through PlaySelectedVideo,
' with frmMain.CurrentPlaying as the shared target.
Imports System
Imports System.IO
Imports System.Net

Public Class MaskVideo

    Dim WithEvents myWebClientVideo As WebClient = New WebClient()
    ''' <summary>
    ''' Its DownloadFileCompleted handler is what reaches VideoChoice after each download that
    ''' CheckVideoFile starts.
    ''' </summary>
    Friend WithEvents WebClientVideo As New System.Net.WebClient
    ''' <summary>
    ''' Set to 1 on the first load with a reachable server, so the list check runs once per
    ''' instance; later loads with the server up change neither the list nor the video.
    ''' </summary>
    Private Once As Byte = 0
    Public FlashplayerLoad As Byte
    ''' <summary>
    ''' Untyped, so it holds an Object. Set to 1 when a list download starts, which makes
    ''' VideoChoice play the release trailer instead of a list entry; only the user button resets it
    ''' to 0.
    ''' </summary>
    Private FirstTimeLoading
    ''' <summary>
    ''' Line count of the list at its last read, kept as a string; Next and Previous use it to wrap
    ''' around.
    ''' </summary>
    Private MaxVideoIndex As String
    ''' <summary>
    ''' List index of the user video now shown, stored as a string and converted implicitly when
    ''' Next and Previous do arithmetic on it.
    ''' </summary>
    Private ReadNextPrevVidIndex As String
    ''' <summary>
    ''' 0 tells VideoChoice to draw a random entry, and 1 tells it to play the entry at
    ''' ReadNextPrevVidIndex; VideoChoice sets it back to 0 after playing.
    ''' </summary>
    Private ReadVideoLine As Byte

    ''' <summary>
    ''' playing the first video (Releasetrailer)
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MaskVideo_Load()

        ' Parenting each button to the background image makes Color.Transparent show that image
        ' behind the button instead of the form.
        ButtonTrailerRelease.Parent = MaskVideoBackImage
        ButtonTrailerRelease.BackColor = Color.Transparent
        ButtonTrailer2008.Parent = MaskVideoBackImage
        ButtonTrailer2008.BackColor = Color.Transparent
        ButtonTrailer2007.Parent = MaskVideoBackImage
        ButtonTrailer2007.BackColor = Color.Transparent
        ButtonTrailer2006.Parent = MaskVideoBackImage
        ButtonTrailer2006.BackColor = Color.Transparent
        ButtonTrailerSprecher.Parent = MaskVideoBackImage
        ButtonTrailerSprecher.BackColor = Color.Transparent
        ButtonUser.Parent = MaskVideoBackImage
        ButtonUser.BackColor = Color.Transparent
        ButtonUserNext.Parent = MaskVideoBackImage
        ButtonUserNext.BackColor = Color.Transparent
        ButtonUserPrevious.Parent = MaskVideoBackImage
        ButtonUserPrevious.BackColor = Color.Transparent

        ButtonTrailerRelease.Text = frmMain.MsgVideoButtonTrailerRelease
        ButtonTrailer2008.Text = frmMain.MsgVideoButtonTrailer2008
        ButtonTrailer2007.Text = frmMain.MsgVideoButtonTrailer2007
        ButtonTrailer2006.Text = frmMain.MsgVideoButtonTrailer2006
        ButtonTrailerSprecher.Text = frmMain.MsgVideoButtonTrailerSprecher
        ButtonUser.Text = frmMain.MsgVideoButtonUser
        ButtonUserNext.Text = frmMain.MsgVideoButtonUserNext
        ButtonUserPrevious.Text = frmMain.MsgVideoButtonUserPrevious

        ' With the server down, the release trailer is only queued as the current target and the
        ' label reports no count; nothing is played here.
        If frmMain.Server3AvailableState >= 1 And Once = 0 Then
            Once = 1
            CheckVideoFile()
        ElseIf frmMain.Server3AvailableState < 1 Then
            frmMain.CurrentPlaying = frmMain.Vidurl + frmMain.vid1
            UserVideosFoundLabel.Text = "(" & frmMain.MsgVideoVideoCountNo & ")"
        End If

    End Sub
    Private Sub ButtonTrailerRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrailerRelease.Click

        frmMain.CurrentPlaying = frmMain.Vidurl + frmMain.vid1
        PlaySelectedVideo()
    End Sub

    Private Sub ButtonTrailer2008_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrailer2008.Click

        frmMain.CurrentPlaying = frmMain.Vidurl + frmMain.vid2
        PlaySelectedVideo()
    End Sub

    Private Sub ButtonTrailer2007_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrailer2007.Click

        frmMain.CurrentPlaying = frmMain.Vidurl + frmMain.vid3
        PlaySelectedVideo()
    End Sub

    Private Sub ButtonTrailer2006_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrailer2006.Click

        frmMain.CurrentPlaying = frmMain.Vidurl + frmMain.vid4
        PlaySelectedVideo()
    End Sub

    Private Sub ButtonTrailerSprecher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrailerSprecher.Click

        frmMain.CurrentPlaying = frmMain.Vidurl + frmMain.vid5
        PlaySelectedVideo()
    End Sub

    ''' <summary>
    ''' Playing the selected video
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PlaySelectedVideo()
        ' Only the values 0 and 1 are handled. With 1, the trailer and user buttons are disabled
        ' so no further choice is offered, while Next and Previous stay as they were.
        If FlashPlayer1.FlashplayerDeactivated = 0 Then
            FlashPlayer1.PlayMovie(frmMain.CurrentPlaying)
        ElseIf FlashPlayer1.FlashplayerDeactivated = 1 Then
            ButtonTrailerRelease.Enabled = False
            ButtonTrailer2008.Enabled = False
            ButtonTrailer2007.Enabled = False
            ButtonTrailer2006.Enabled = False
            ButtonTrailerSprecher.Enabled = False
            ButtonUser.Enabled = False
        End If
    End Sub

    Private Sub ButtonNutzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUser.Click

        ' Clearing FirstTimeLoading lets VideoChoice draw from the list even after an earlier
        ' download set it to 1.
        FirstTimeLoading = 0
        ReadVideoLine = 0
        VideoChoice()

    End Sub

    Private Sub CheckVideoFile()
        ' With no local copy, a download starts. An existing copy is compared against the server's
        ' Last-Modified header and replaced only when it is older; otherwise the list is used as
        ' it stands.
        If frmMain.Server3AvailableState >= 1 Then
            Dim Url As New Uri(frmMain.VidSource + "yuvi.txt") ' Webquelle
            Dim SaveAs As String = frmMain.LocalSettings + "yuvi.txt"  'Zieldatei Pfad und Name

            Dim FileCreateDate
            Dim FileLastModified

            Try
                If My.Computer.FileSystem.FileExists(SaveAs) = False Then
                    ' The download is asynchronous, so VideoChoice is reached through the
                    ' completion handler rather than from here.
                    WebClientVideo.DownloadFileAsync(Url, SaveAs)
                    FirstTimeLoading = 1
                Else
                    'Begin code to determine LastModified of the file on the web server
                    Dim request As HttpWebRequest = DirectCast(WebRequest.Create(Url), HttpWebRequest)
                    Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                    If response.StatusCode = HttpStatusCode.OK Then
                        If My.Computer.FileSystem.FileExists(SaveAs) Then
                            FileCreateDate = FileDateTime(SaveAs)
                            FileLastModified = response.LastModified
                            request.Abort()
                            response.Close()

                            ' Example: a local file written before the server's Last-Modified time
                            ' is fetched again.
                            If FileCreateDate < FileLastModified Then
                                'If file does not match on server+website, update file
                                WebClientVideo.DownloadFileAsync(Url, SaveAs)
                                FirstTimeLoading = 1

                            Else
                                VideoChoice()

                            End If
                        Else
                            WebClientVideo.DownloadFileAsync(Url, SaveAs)
                            FirstTimeLoading = 1
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        ElseIf frmMain.Server3AvailableState = 0 Then
            Exit Sub
        End If
    End Sub

    Private Sub WebClientVideo_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientVideo.DownloadFileCompleted
        ' What a failed download left is no list: VideoChoice then finds none.
        If (e.Error IsNot Nothing Or e.Cancelled) And My.Computer.FileSystem.FileExists(frmMain.LocalSettings + "yuvi.txt") Then My.Computer.FileSystem.DeleteFile(frmMain.LocalSettings + "yuvi.txt")
        VideoChoice()
    End Sub

    Private Sub VideoChoice()
        ' It has a single slot, so each call draws exactly one random index.
        Dim DrawnLines(0) As Integer
        ' Holds up to 60001 entries, indexed from 0, one per line of the list.
        Dim VidLinkName(60000) As String
        Dim ValueSplitEqual() As String
        Dim VidIndex As String = 0
        Dim Readline As String
        Dim objReader As StreamReader
        ' A local variable, so it is 0 on every entry; the list is therefore reread from disk on
        ' each call, including each Next or Previous click.
        Dim Once2 As Byte
        If Once2 = 0 Then
            ' An empty list holds no video to draw and counts as no list.
            If My.Computer.FileSystem.FileExists(frmMain.LocalSettings + "yuvi.txt") AndAlso FileLen(frmMain.LocalSettings + "yuvi.txt") > 0 Then
                objReader = New StreamReader(frmMain.LocalSettings + "yuvi.txt")

                Do While objReader.EndOfStream <> True
                    Readline = objReader.ReadLine
                    ' Only the text before the first space is kept as the video's link name; the
                    ' rest of the line is ignored.
                    ValueSplitEqual = Readline.Split(" ")
                    VidLinkName(VidIndex) = ValueSplitEqual(0)
                    VidIndex += 1
                Loop
                UserVideosFoundLabel.Text = "( " & VidIndex & " " & frmMain.MsgVideoVideoCount & ")"
                MaxVideoIndex = VidIndex
                objReader.Close()
                Once2 = 2
            Else
                MessageBox.Show(frmMain.MsgVideoNoConnection)
                Once2 = 0
                Exit Sub
            End If
        End If
        ' After a download has started, the list is still read for its count, but the release
        ' trailer plays instead of an entry.
        If FirstTimeLoading <> 1 Then
            If Once2 = 2 And ReadVideoLine = 0 Then
                ' Next and Previous are enabled only here, once a random entry has been drawn.
                ButtonUserNext.Enabled = True
                ButtonUserPrevious.Enabled = True

                Dim rnd As System.Random = New System.Random
                Dim ranValue As Int32
                Dim i As Integer
                For i = 0 To DrawnLines.Length - 1
                    Do
                        ' The lower bound is 1 and the upper bound is exclusive, so the first line
                        ' is never drawn: with 10 lines the pick is 1 to 9. DrawnLines starts as {0},
                        ' so the IndexOf check never rejects a value in this range.
                        ranValue = rnd.Next(1, VidIndex)
                    Loop While Array.IndexOf(DrawnLines, ranValue) > -1
                    DrawnLines(i) = ranValue
                Next
                VideoCode.Text = VidLinkName(DrawnLines(0))
                ' Storing the drawn index gives Next and Previous their starting point.
                ReadNextPrevVidIndex = DrawnLines(0)
                frmMain.CurrentPlaying = frmMain.Vidurl + VidLinkName(DrawnLines(0))
                Once2 = 0
                ReadVideoLine = 0
                PlaySelectedVideo()
            ElseIf Once2 = 2 And ReadVideoLine = 1 Then
                VideoCode.Text = VidLinkName(ReadNextPrevVidIndex)
                frmMain.CurrentPlaying = frmMain.Vidurl + VidLinkName(ReadNextPrevVidIndex)
                Once2 = 0
                ReadVideoLine = 0
                PlaySelectedVideo()
            End If
        Else
            frmMain.CurrentPlaying = frmMain.Vidurl + frmMain.vid1
            PlaySelectedVideo()
        End If
    End Sub

    Private Sub ButtonUserNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUserNext.Click

        If ReadNextPrevVidIndex = MaxVideoIndex - 1 Then
            ReadNextPrevVidIndex = 0
            ReadVideoLine = 1
            VideoChoice()
        Else
            ReadNextPrevVidIndex += 1
            ReadVideoLine = 1
            VideoChoice()
        End If
    End Sub

    Private Sub ButtonUserPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUserPrevious.Click
        ' Wraps backwards: with 10 lines, index 0 goes to 9.
        If ReadNextPrevVidIndex < 1 Then
            ReadNextPrevVidIndex = MaxVideoIndex - 1
            ReadVideoLine = 1
            VideoChoice()
        Else
            ReadNextPrevVidIndex -= 1
            ReadVideoLine = 1
            VideoChoice()
        End If
    End Sub

End Class
