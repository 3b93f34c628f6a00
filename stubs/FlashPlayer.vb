' Stand-in for the Flash video player control that the launcher hosted on Windows. The Flash
' renderer can't be had here, so this plain control only shows, inside itself, the address of the
' movie it was asked to play.

''' <summary>
''' Plain stand-in for the Flash player control: PlayMovie shows the movie's address.
''' </summary>
Public Class FlashPlayer
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents MovieLabel As New System.Windows.Forms.Label
    Public ColorTo As System.Drawing.Color
    Public ShowBorder As Boolean
    Public IsPlayerInit As Boolean
    Public FlashplayerDeactivated As Byte

    Public Sub New()
        MovieLabel.Dock = DockStyle.Fill
        MovieLabel.TextAlign = ContentAlignment.MiddleCenter
        Controls.Add(MovieLabel)
    End Sub

    Public Sub VideoPlayerInitial()
        IsPlayerInit = True
    End Sub

    Public Sub PlayMovie(ByVal url As String)
        MovieLabel.Text = url
    End Sub

End Class
