Imports NehrimLauncher

''' <summary>The videos panel and its player (the Flash player stand-in shows the address it plays).</summary>
Public Class VideoTests

    <Fact>
    Public Sub TrailersAndUserVideosPlayInThePlayer()
        Dim Game As New GameFolder()
        Dim Main As frmMain = OpenOnline(Game)
        ' The launcher must have set its video base address before the panel is opened and player
        ' addresses are compared against it.
        WaitFor(Function() Main.Vidurl = "http://video.example/v/", "infoll.sur")
        Dim Videos As MaskVideo = Main.MaskVideoMainForm
        Run(Sub() Main.ButtonVideos.PerformClick())
        ' Opening the panel loads the user list, and the wait ends only once the label reports
        ' twelve videos.
        WaitFor(Function() Videos.UserVideosFoundLabel.Text = "( 12 Videos found)", "yuvi.txt")
        ' Each code is the first space-separated field of a line in the server's list, so its
        ' index here is its place in the launcher's navigation order.
        Dim Codes As String() = File.ReadAllLines(Server.Data & "yuvi.txt").Select(Function(l) l.Split(" "c)(0)).ToArray()
        Run(Sub()
                Assert.True(Videos.Visible And Videos.FlashPlayer1.IsPlayerInit)
                Assert.Equal("http://video.example/v/release01", Videos.FlashPlayer1.MovieLabel.Text)
                Videos.ButtonTrailer2008.PerformClick()
                Assert.Equal("http://video.example/v/trailer2008", Videos.FlashPlayer1.MovieLabel.Text)
                Videos.ButtonUser.PerformClick()
                Dim Picked As Integer = Array.IndexOf(Codes, Videos.VideoCode.Text)
                ' Requiring at least index 1 means the Previous click below lands on Picked - 1
                ' without wrapping; not found (-1) and index 0 both fail.
                Assert.InRange(Picked, 1, Codes.Length - 1)
                Assert.Equal("http://video.example/v/" & Codes(Picked), Videos.FlashPlayer1.MovieLabel.Text)
                Videos.ButtonUserPrevious.PerformClick()
                Assert.Equal(Codes(Picked - 1), Videos.VideoCode.Text)
                Videos.ButtonUserNext.PerformClick()
                Assert.Equal("http://video.example/v/" & Codes(Picked), Videos.FlashPlayer1.MovieLabel.Text)
                ' This advances to the last entry: for example, with Picked 3 and twelve codes,
                ' the loop makes eight clicks and reaches index 11.
                For Steps = Picked + 1 To Codes.Length - 1
                    Videos.ButtonUserNext.PerformClick()
                Next
                Assert.Equal(Codes.Last, Videos.VideoCode.Text)
                ' Both ends of the list wrap around.
                Videos.ButtonUserNext.PerformClick()
                Assert.Equal(Codes(0), Videos.VideoCode.Text)
                Assert.Equal("http://video.example/v/" & Codes(0), Videos.FlashPlayer1.MovieLabel.Text)
                Videos.ButtonUserPrevious.PerformClick()
                Assert.Equal(Codes.Last, Videos.VideoCode.Text)
                ' A second click on the Videos button hides the panel again.
                Main.ButtonVideos.PerformClick()
                Assert.False(Videos.Visible)
            End Sub)
        ' The copy kept under NehrimLauncherData/en must match the server's list byte for byte.
        Assert.Equal(File.ReadAllBytes(Server.Data & "yuvi.txt"), File.ReadAllBytes(Game.File("NehrimLauncherData/en/yuvi.txt")))
    End Sub

    <Fact>
    Public Sub WithoutTheServerNoUserVideosAreLoaded()
        Dim Game As New GameFolder()
        ' In this test, a "0" in this server file is what leaves the user videos unloaded.
        Server.Write("avail.dl3.modteam.exampl.txt", "0")
        Dim Main As frmMain = OpenOnline(Game)
        Dim Videos As MaskVideo = Main.MaskVideoMainForm
        Run(Sub() Main.ButtonVideos.PerformClick())
        ' Run with a function returns the label text read on the form's thread.
        Assert.Equal("(No videos loaded)", Run(Function() Videos.UserVideosFoundLabel.Text))
        ' The click is posted rather than run directly, and Await then waits for the dialog with
        ' this text.
        Await(Post(Sub() Videos.ButtonUser.PerformClick()), "User videos cannot be shown as there is no connection to the server.")
    End Sub

    <Fact>
    Public Sub AnEmptyOrUndownloadableListGivesNoUserVideo()
        Dim Game As New GameFolder()
        ' An empty list makes both opening the panel and pressing the user button show the
        ' no-connection message.
        Server.Write("yuvi.txt", "")
        Dim Main As frmMain = OpenOnline(Game)
        WaitFor(Function() Main.Vidurl = "http://video.example/v/", "infoll.sur")
        Await(Post(Sub() Main.ButtonVideos.PerformClick()), "User videos cannot be shown as there is no connection to the server.")
        Await(Post(Sub() Main.MaskVideoMainForm.ButtonUser.PerformClick()), "User videos cannot be shown as there is no connection to the server.")

        ' A list the server does not have leaves none behind to read at the next start.
        Game = New GameFolder()
        Server.Write("yuvi.txt", "")
        ' Writing the file and then deleting it leaves the server without any list to download.
        File.Delete(Server.Data & "yuvi.txt")
        Main = OpenOnline(Game)
        WaitFor(Function() Main.Vidurl = "http://video.example/v/", "infoll.sur")
        Await(Post(Sub() Main.ButtonVideos.PerformClick()), "User videos cannot be shown as there is no connection to the server.")
        Assert.False(File.Exists(Game.File("NehrimLauncherData/en/yuvi.txt")))
    End Sub

End Class
