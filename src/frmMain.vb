' Declares the main launcher window's controls and the state it keeps in fields between event
' handlers. That state covers the availability of three servers, the server version and base
' folder, network, server, update and addon states, and counters for the mods, video, connection,
' settings and update-note buttons. It also holds fields for a streamed file download: a
' stopwatch, a byte count, a speed, and the open input and output streams. There are no methods
' here, so these fields are the only thing shared between handlers.
Imports System.Net
Imports System.IO
Imports System.Runtime
Imports System.Threading
Imports System.ComponentModel
Imports System.Xml.Linq

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, and assigning a new control to one
    ''' of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents UpdateSymbol As System.Windows.Forms.Button
    Friend WithEvents MaskVideoMainForm As NehrimLauncher.MaskVideo
    Friend WithEvents MaskMods As NehrimLauncher.MaskMods
    Friend WithEvents MaskConnectionMainForm As NehrimLauncher.MaskConnection
    Friend WithEvents MaskModsMask As NehrimLauncher.MaskMods
    Friend WithEvents MaskModsMainForm As NehrimLauncher.MaskMods
    Friend WithEvents LCPictureButton As System.Windows.Forms.Button
    Friend WithEvents LCPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonSettings As System.Windows.Forms.Button
    Friend WithEvents MaskSettingsMainForm As NehrimLauncher.MaskSettings
    Friend WithEvents ShowNoteMod As System.Windows.Forms.Button
    Friend WithEvents ShowNoteVideo As System.Windows.Forms.Button
    Friend WithEvents WelcomeToNehrimLabel As System.Windows.Forms.PictureBox
    Friend WithEvents UpdateServerStatusLabel As System.Windows.Forms.Button
    Friend WithEvents LauncherHeaderOnlineStatus As System.Windows.Forms.Button
    Friend WithEvents ButtonStartNehrimPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonExitLauncherPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonUninstallPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonSettingsPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonUpdatePicBox As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPluginDataPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents MainControlBox As System.Windows.Forms.Panel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ServerStatusState As System.Windows.Forms.PictureBox

#Region "Declarations"

#Region "Paths and server directories"

#End Region

#Region "Language"

#End Region

#Region "Messages and notes"

#Region "Launcher / info / Novigation"

#End Region

#Region "ToolTips"

#End Region

#Region "Settings"

#End Region

#Region "Connection"
#End Region

#Region "Addon / Content"

#End Region

#Region "Video"

#End Region

#Region "Mods / Projekts"

#End Region

#Region "Modification Designer"

#End Region

#End Region

#Region "Server Msg"
#End Region

#Region "Server and Sources"

    ''' <summary>
    ''' These three Byte fields start at 0 until code assigns them, and a Byte can only hold 0 to
    ''' 255.
    ''' </summary>
    Public Server1AvailableState As Byte
    Public Server2AvailableState As Byte
    Public Server3AvailableState As Byte
    Public ServerBaseFolder As String
    ''' <summary>
    ''' Compared in CountModClicks: below ServerVersionMaskMods the mods panel loads only on its
    ''' first opening. CountModClicks runs its opening case twice per click, and a second load
    ''' while the first one's preview downloads run leaves the previews unloaded.
    ''' </summary>
    Public ServerVersion As Integer
    ''' <summary>
    ''' ServerVersion starts at 0 and this starts at 1, so the first-opening-only load in
    ''' CountModClicks applies until ServerVersion is set to 1 or higher.
    ''' </summary>
    Public ServerVersionMaskMods As Integer = 1

#End Region

#Region "LocalPaths"

#End Region

#Region "Mods"
    Private Feat1 As String
    Private Feat2 As String
    Private Feat3 As String
    Private Feat4 As String
#End Region

#Region "Videos"
#End Region

#Region "Websites"


#End Region

#Region "STATES"

    ''' <summary>
    ''' All four states start at 0 because Byte fields default to zero, so 0 is what any check sees
    ''' before a state is first set.
    ''' </summary>
    Public NetState As Byte
    Public ServerState As Byte
    Public UpdateState As Byte
    Public AddonState As Byte

#End Region

#Region "Timers Counter Patch"
#End Region

#Region "BackgroundWorker Patch"
    ''' <summary>
    ''' This stays Nothing until a Stopwatch is assigned, so any reading of it must come after that
    ''' assignment.
    ''' </summary>
    Private timer As Stopwatch
    Private loaded As Long
    Private speed As Double

    Private des As String
    Private readBytes As Long
    ''' <summary>
    ''' The input and output streams are fields, so an open download stays reachable from later
    ''' calls until they are closed.
    ''' </summary>
    Private bis As IO.Stream
    Private fos As FileStream
    Private DownloadConnection As String
    Private newversion As String
    Private DeactivateQuestion As Byte
#End Region

#Region "Backgroundworker Infoll"


#End Region

#Region "Backgroundworker Pics"
    ''' <summary>
    ''' As a Byte, this count of available pictures is limited to 255.
    ''' </summary>
    Private CLCountAvailPics As Byte

    Private WorkOnPics As Object
#End Region

#Region "WorkStuts Starts"


    ''' <summary>
    ''' At class level Dim declares a Private field, so DoOnce is private like the fields around it.
    ''' </summary>
    Dim DoOnce As String

#End Region
#Region "Counter"


    ''' <summary>
    ''' This and the click counters below are Bytes, so they hold values from 0 to 255.
    ''' </summary>
    Public ConnectionClickCount As Byte
    Private ModClickStartForm As Byte
#End Region

    Public ModClickCount As Byte
    Public VideoClickCount As Byte
    Public SettingsClickCount As Byte
    Public ButtonReadMeClicked As Boolean
    Public ButtonChangelogClicked As Boolean
    Public ButtonINIClicked As Boolean

#Region "ToolTips & Buttons"
    Private UpdateNoteClickCount As Byte

#End Region

    ''' <summary>
    ''' These keep the mouse position in two Integers between mouse events.
    ''' </summary>
    Private PicMouseLocationY As Integer
    Private PicMouseLocationX As Integer

#Region "PlugIn"

    Private SaveDatafiles As String
    Private CheckData As Byte
    Private ChangeEntry As String
    ''' <summary>
    ''' Point is a structure, so this field starts at (0, 0) rather than Nothing.
    ''' </summary>
    Private CurrentPosition As Point

#End Region

#End Region

End Class
