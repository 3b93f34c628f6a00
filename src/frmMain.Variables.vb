' Declares the launcher form's constructor and disposal, and a large set of public and private
' instance fields: interface texts, server and web addresses, local folder paths, download state
' and plugin-file paths. Many address and path fields are built by field initializers from fields
' declared above them, such as GameLC, LanguageLC and StandardServer. Visual Basic runs these
' initializers in declaration order when the form is constructed, before the constructor body
' runs. Each derived value is computed only once, so a later assignment to a source field such as
' Language leaves LanguageLC, the source paths and LocalSettings unchanged. The WebClient and
' BackgroundWorker fields are declared WithEvents so their events can be bound with Handles
' clauses.
Imports System.Net
Imports System.IO
Imports System.ComponentModel
Imports System.IO.Compression

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When this body starts, the field initializers of this class have already run after the
    ''' implicit base constructor call, so InitializeComponent can already read the texts, addresses
    ''' and paths declared in this file.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Designer-style Dispose override. The components container is released only on an explicit
    ''' Dispose call (disposing True), not when the call comes from finalization, when managed
    ''' objects may already have been collected.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base class still disposes even if releasing the
        ' components container throws.
        Try
            ' AndAlso short-circuits, so components.Dispose is never called when no container was
            ' created and components is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form's own Dispose releases the window handle and the child controls. Skipping this
            ' call would leak them, so it must stay in the Finally block.
            MyBase.Dispose(disposing)
        End Try
    End Sub


#Region "Variables Downloading and Control"

    ' ***************************************
    ' Downloading and Control Variables
    ' ***************************************
    '
    ' Nehrim Data Directory
    Public DownloadWebSite As String = "http://gamesite.example/dataEV.html"
    '
    ' Game
    Public Game As String = "Nehrim"
    ''' <summary>
    ''' LCase runs once, while the form is constructed. Assigning a new value to Game later does not
    ''' update GameLC or the server paths built from it below (ModSource, VidSource, InfSource,
    ''' PicSource, ServerDirectory).
    ''' </summary>
    Public GameLC As String = LCase(Game)
    '
    ' Language 
    Public Language As String = "EN"
    ''' <summary>
    ''' Lowercases the language code once, so "EN" gives "en". That lowercase segment then appears
    ''' in every server path below and in LocalLanguageFolder. Like GameLC, it does not follow later
    ''' changes to Language.
    ''' </summary>
    Public LanguageLC As String = LCase(Language)
    '
    ' Language INI Info
    Public LanguageINIInfo As String = "0"
    '
    ' Launcher name
    Public LauncherName As String = "Nehrim Launcher " + Language
    '
    ' State variable for communication between form and client video backgroundworker
    Public ClientVideoStop As Boolean
    ' State variable for communication between form and CLPic backgroundworker
    Public CLPicStop As Boolean
    ' State variable for communication between form and Read CLPic countdown backgroundworker
    Public ReadCLPicCountDown As Boolean

#End Region

#Region "Variables Window MSG"

    ' *******************************************
    ' Window messages variables 
    ' *******************************************
    '
    ' Titles
    Public MsgLauncherHeadVersion As String = "Version "
    '
    ' Updating messages
    Public MsgUpdateEqualNote As String = "Your version is up to date!"
    ''' <summary>
    ''' This text and the next one are two halves of a single sentence. This one ends right after
    ''' "v" with no trailing space, and the next one starts without a leading space, so anything
    ''' placed between them must bring its own spacing.
    ''' </summary>
    Public MsgUpdateNew01Note As String = "A new version of Nehrim v"
    ''' <summary>
    ''' Continues the sentence begun in MsgUpdateNew01Note. It ends in a question, so it suits a
    ''' prompt that offers a yes/no choice.
    ''' </summary>
    Public MsgUpdateNew02Note As String = "is available. It is recommended that you update your current Version. Do you want to start the update now?"
    ''' <summary>
    ''' Two texts for the same finishing step: 01 covers an update file that is already present, 02
    ''' a download that has just finished. MsgUpdateFinish02Label is the short form of the 02 case.
    ''' </summary>
    Public MsgUpdateFinish01Note As String = "Update is already downloaded. Nehrim will be updated now."
    Public MsgUpdateFinish02Note As String = "Update was downloaded successfully! Nehrim will be updated now."
    Public MsgUpdateFinish02Label As String = "Download successful!"
    ''' <summary>
    ''' As with the New texts, the Continue message is split in two: a statement (01) and the
    ''' question that follows it (02).
    ''' </summary>
    Public MsgUpdateContinue01Note As String = "Update progress was interrupted. The download of the patch can be continued."
    Public MsgUpdateContinue02Note As String = "Continue or restart?"
    ''' <summary>
    ''' A bare "v" with no surrounding spaces. Any version number joined to it sits directly after
    ''' the letter, and the text that comes next (MsgUpdateManualNote) begins with its own space.
    ''' </summary>
    Public MsgUpdateVNote As String = "v"
    ''' <summary>
    ''' The leading space is part of the value. Trimming it would join this text directly onto
    ''' whatever comes before it.
    ''' </summary>
    Public MsgUpdateManualNote As String = " download manually!"
    ''' <summary>
    ''' Another split pair: 01 ends at "v" and 02 has no leading space.
    ''' </summary>
    Public MsgUpdate01Note As String = "Nehrim Update v"
    Public MsgUpdate02Note As String = "available!"
    Public MsgServerStateNoNetworkNote As String = "No internet connection found. Check your connection settings."
    ''' <summary>
    ''' The three trailing spaces here and the leading space in MsgShowPercentLoaded02Note belong to
    ''' the values themselves. Changing them changes the spacing of any text assembled from these
    ''' parts.
    ''' </summary>
    Public MsgShowPercentLoaded01Note As String = "Downloaded:   "
    Public MsgShowPercentLoaded02Note As String = " % downloaded"
    ''' <summary>
    ''' These prefixes end in a space, so a following word or number is separated without extra
    ''' code.
    ''' </summary>
    Public MsgShowPercentPatchNote As String = "Patch "
    Public MsgShowPercentAddonNote As String = "Addon "
    Public MsgNoDataFolderNote As String = "Cannot find the Data folder."
    Public MsgNehrimLoadingNote As String = "Starting Nehrim..."
    Public MsgNehrimIsLoadingNote As String = "Nehrim is being started..."
    Public MsgNehrimIsLoadingWithOBSENote As String = "Nehrim and OBSE is being started..."
    ''' <summary>
    ''' The two literals are joined by the &amp; _ line continuation into one line of text at
    ''' initialization. The space at the end of the first literal keeps the two sentences apart.
    ''' There is no line break in the result.
    ''' </summary>
    Public MsgNehrimStartNoExeFound As String = "NehrimLauncher.exe cannot find the needed .exe file. " & _
     "You have to start the Launcher within the Nehrim directory."
    ''' <summary>
    ''' Built the same way as MsgNehrimStartNoExeFound: one string formed from two literals, with
    ''' the separating space at the end of the first piece.
    ''' </summary>
    Public MsgNehrimWrongDirectory As String = "This directory is wrong! You have to start the " & _
     "NehrimLauncher.exe within the Nehrim directory."
    Public MsgLaunchJustOneTime As String = "The application is already running."
    Public MsgLauncherUpdateClosing As String = "There is currently an update in progress. Still quit?"
    '
    'About
    Public MsgModAwdardLinkLabel As String = "Winner of the Mod Award"
    '
    ' Buttons
    Public MsgButtonURL As String = "Gamesite.example"
    ''' <summary>
    ''' Button captions. Each one is a plain public field, so any code with a reference to the form
    ''' can replace it at runtime. Values copied from these fields at initialization, such as
    ''' ModNam, keep the original text.
    ''' </summary>
    Public MsgButtonNews As String = "News"
    Public MsgButtonVideos As String = "Videos"
    Public MsgButtonMods As String = "Mods"
    Public MsgButtonChangelog As String = "Changelog"
    Public MsgButtonReadMe As String = "Read Me"
    Public MsgButtonForum As String = "Forum"
    Public MsgButtonIni As String = "ini-Datei"
    Public MsgButtonChangelogOnline As String = "Online version"
    Public MsgButtonPluginDataAccept As String = "Accept"
    Public MsgButtonStartNehrim As String = "Start Nehrim"
    Public MsgButtonPluginData As String = "Data Files"
    Public MsgButtonUpdate As String = "Update"
    Public MsgButtonSettings As String = "Settings"
    Public MsgButtonUninstall As String = "Uninstall"
    Public MsgButtonExitLauncher As String = "Quit"
    ''' <summary>
    ''' Tooltip texts for the up/down and index controls of the data-file list. Keep them consistent
    ''' if the list's behaviour changes.
    ''' </summary>
    Public MsgPluginDataUpToolTip As String = "Move data file up"
    Public MsgPluginDataDownToolTip As String = "Move data file down"
    Public MsgPluginDataIndexToolTip As String = "Position of the data file"
    Public MsgUpdateToolTip As String = "Connection manager"
    ''' <summary>
    ''' The capitalisation here differs from the field name. The value, not the name, is what gets
    ''' displayed.
    ''' </summary>
    Public MsgToolTipRaldaTecModAward As String = "The Raldatec Mod Award"
    Public MsgToolTipModMap As String = "Watch the mod map"
    Public MsgToolTipVisitNehrimDe As String = "Visit Gamesite.example"
    '
    ' Settings
    Public MsgSettingsTitleLabel As String = "Settings"
    '
    Public MsgSettingsResolutionLabel As String = "Resolution:"
    Public MsgSettingsAntiAliasingLabel As String = "Anti-Aliasing:"
    Public MsgSettingsScreenEffectsLabel As String = "Screen effects:"
    '
    Public MsgSettingsAcceptButton As String = "Accept"
    ''' <summary>
    ''' Caption for the reset action. The confirmation question that goes with it is
    ''' MsgSettingsINIReset further down.
    ''' </summary>
    Public MsgSettingsINIResetButton As String = "Reset changes (create-new-INI)"
    Public MsgSettingsExtraOptionsButton As String = "Advanced settings"
    '
    Public MsgSettingsScreenEffectsNoRadioButton As String = "No"
    ''' <summary>
    ''' The three screen-effect options (No, Bloom, HDR) are declared as separate radio-button
    ''' captions.
    ''' </summary>
    Public MsgSettingsScreenEffectsBloomRadioButton As String = "Bloom"
    Public MsgSettingsScreenEffectsHDRRadioButton As String = "HDR"
    '
    Public MsgSettingsModeLabel As String = "Screen mode"
    ''' <summary>
    ''' Captions for the two screen-mode radio buttons, Window and Maximized.
    ''' </summary>
    Public MsgSettingsModeWindowRadioButton As String = "Window"
    Public MsgSettingsModeMaximizeRadioButton As String = "Maximized"
    '
    Public MsgSettingsAudioLabel As String = "Audio / Sound"
    ''' <summary>
    ''' Captions for the two audio radio buttons. Their tooltips are the two AudioRadioButtonToolTip
    ''' fields further down.
    ''' </summary>
    Public MsgSettingsAudioHardwareRadioButton As String = "Hardware"
    Public MsgSettingsAudioSoftwareRadioButton As String = "Software"
    '
    Public MsgSettingsReflectionLabel As String = "Reflections"
    Public MsgSettingsReflectionWindowsCheckBox As String = "Window reflections"
    Public MsgSettingsReflectionWaterCheckBox As String = "Water reflections"
    '
    Public MsgSettingsShadowLabel As String = "Shadows"
    ''' <summary>
    ''' Five shadow checkbox captions. Each one has a matching ToolTip field in the Grafik tips
    ''' block below, paired by name.
    ''' </summary>
    Public MsgSettingsShadowNpcCheckBox As String = "NPC shadows"
    Public MsgSettingsShadowBodysCheckBox As String = "Body shadows"
    Public MsgSettingsShadowTorchCheckBox As String = "Torch shadow"
    Public MsgSettingsShadowTreesCheckBox As String = "Tree shadows"
    Public MsgSettingsShadowGrassCheckBox As String = "Grass shadow"
    '
    Public MsgSettingsDistantLabel As String = "Distant Rendering"
    ''' <summary>
    ''' Three distant-rendering captions, again paired by name with LodToolTip fields below.
    ''' </summary>
    Public MsgSettingsLodLandCheckBox As String = "Distant landscape"
    Public MsgSettingsLodBuildingsCheckBox As String = "Distant Buildings"
    Public MsgSettingsLodTreesCheckBox As String = "Distant Trees"
    '
    Public MsgSettingsOptimizeLabel As String = "Optimizing"
    ''' <summary>
    ''' Four optimizing captions. The tooltips for Multithreading, CPU and HDD are the
    ''' CheckBoxToolTip fields below, while the RAM one is MsgSettingsOptimizeTrackRamToolTip.
    ''' </summary>
    Public MsgSettingsOptimizeMultithreadingCheckBox As String = "Multithreading"
    Public MsgSettingsOptimizeCPUCheckBox As String = "Dual CPU using"
    Public MsgSettingsOptimizeHDDCheckBox As String = "HDD using"
    Public MsgSettingsOptimizeRAMCheckBox As String = "Memory preload"
    '
    Public MsgSettingsOptimize02Label As String = "Further Optimizing"
    Public MsgSettingsOptimize02BackgroundloadingCheckBox As String = "Background loading"
    Public MsgSettingsOptimize02TreeCloningCheckBox As String = "Cloning trees"
    '
    Public MsgSettingsShadowSoftLabel As String = "Soft Shadows"
    Public MsgSettingsShadowSoftActorsCheckBox As String = "Actors"
    Public MsgSettingsShadowSoftTreesCheckBox As String = "Trees"
    '
    Public MsgSettingsExtraLabel As String = "Advanced Settings"
    ''' <summary>
    ''' Three extra-settings captions, each paired by name with an Extra…ToolTip field.
    ''' </summary>
    Public MsgSettingsExtraWaterCheckBox As String = "Water: reflect all"
    Public MsgSettingsExtraBloodCheckBox As String = "Show blood longer"
    Public MsgSettingsExtraGrassCheckBox As String = "Bigger grass area"
    '
    Public MsgSettingsScreenshotsLabel As String = "Screenshot index:"
    Public MsgSettingsScreenshotsCheckBox As String = "Activate screenshots"
    '
    ' common INI Handling
    Public MsgSettingsINIBackup As String = "Creating backup of the Oblivion.ini."
    ''' <summary>
    ''' Notes for the common INI steps: backup, missing file, new file, and a reset confirmation
    ''' phrased as a question.
    ''' </summary>
    Public MsgSettingsININotThere As String = "No Oblivion.ini found. INI file will be created now."
    Public MsgSettingsINICreateNew As String = "New INI file being created."
    Public MsgSettingsINIReset As String = "All settings will be reset and a new INI file will be created. Continue?"
    '
    ' specific INI Handling
    Public MsgSettingsResSaveWrongFormat As String = "Resolution format is wrong."
    ''' <summary>
    ''' The question and the three button captions that follow let the user choose one of three save
    ''' slots for a resolution. The captions are numbered 01 to 03 in slot order.
    ''' </summary>
    Public MsgSettingsResSaveNote As String = "At which position you want save the resolution?"
    Public MsgSettingsResSaveButton01 As String = "Fist position"
    Public MsgSettingsResSaveButton02 As String = "Second position"
    Public MsgSettingsResSaveButton03 As String = "Third position"
    Public MsgSettingsResResetNote As String = "Reset all resolution settings and rewrite standard settings?"
    ''' <summary>
    ''' The angle brackets are literal characters in the value, which marks this entry apart from
    ''' the real resolutions.
    ''' </summary>
    Public MsgSettingsResEdit As String = "<Own resolution>"
    ''' <summary>
    ''' Both suffixes begin with a space, so they can be appended straight after a resolution text.
    ''' </summary>
    Public MsgSettingsResType As String = " (Widescreen)"
    Public MsgSettingsResSaved As String = " (Saved)"
    ''' <summary>
    ''' Holds the same one-character value as MsgSettingsAntiAliasingX, but as a separate field.
    ''' Changing one does not change the other.
    ''' </summary>
    Public MsgSettingsResBreak As String = "x"
    Public MsgSettingsAntiAliasingX As String = "x"
    ''' <summary>
    ''' Anti-aliasing level captions ordered from none to x8. The x2, x4 and x8 values already
    ''' include the "x" prefix themselves.
    ''' </summary>
    Public MsgSettingsAntiAliasingNO As String = "None"
    Public MsgSettingsAntiAliasingx2 As String = "x2"
    Public MsgSettingsAntiAliasingx4 As String = "x4"
    Public MsgSettingsAntiAliasingx8 As String = "x8"
    Public MsgSettingsTexturesLabel As String = "Textures:"
    ''' <summary>
    ''' Texture quality captions ordered low, medium, high.
    ''' </summary>
    Public MsgSettingsTextureSmall As String = "Low"
    Public MsgSettingsTextureMiddle As String = "Medium"
    Public MsgSettingsTextureBig As String = "High"
    '
    Public MsgSettingsCommonTab As String = "General"
    Public MsgSettingsGrafikTab As String = "Graphic"
    Public MsgSettingsOptimizeTab As String = "Optimizing"
    Public MsgSettingsExtraTab As String = "Extra"
    Public MsgSettingsSoundGameTab As String = "Sound"
    Public MsgSettingsAutoQualityLabel As String = "Auto Quality"
    ''' <summary>
    ''' Five auto-quality captions, numbered 01 (lowest) to 05 (highest). The numbering follows the
    ''' quality order.
    ''' </summary>
    Public MsgSettingsAutoQualityButton01 As String = "Very low"
    Public MsgSettingsAutoQualityButton02 As String = "Low"
    Public MsgSettingsAutoQualityButton03 As String = "Middle"
    Public MsgSettingsAutoQualityButton04 As String = "High"
    Public MsgSettingsAutoQualityButton05 As String = "Very high"
    Public MsgSettingsShadowAmountLabel As String = "Amount"
    ''' <summary>
    ''' Separate captions for exterior and interior shadows, placed under
    ''' MsgSettingsShadowAmountLabel.
    ''' </summary>
    Public MsgSettingsShadowExCheckBox As String = "Exterior shadows"
    Public MsgSettingsShadowInCheckBox As String = "Interior shadows"
    '
    Public MsgSettingsOBSELabel As String = "OBSE status"
    ''' <summary>
    ''' The three status texts (deactivated, active, not found) cover three distinct states. The
    ''' checkbox caption after them is the option text, not a status.
    ''' </summary>
    Public MsgSettingsOBSEDeactivatedLabel As String = "OBSE deactivated."
    Public MsgSettingsOBSEActiveLabel As String = "OBSE activ."
    Public MsgSettingsOBSENotFoundLabel As String = "OBSE not found."
    Public MsgSettingsOBSECheckBox As String = "Run OBSE at game start."
    '
    Public MsgSettingsOpenINIButton As String = "Change ini file"
    ''' <summary>
    ''' Captions for changing and opening the ini file. The label that follows introduces the
    ''' savegame directory choice.
    ''' </summary>
    Public MsgSettingsOpenINIDirectory As String = "Open ini file"
    Public MsgSettingsSavegameDirectoryLabel As String = "Choose savegame directory:"
    '
    ' Common Settings Tip
    Public MsgSettingsOptimizeTrackRamToolTip As String = "Allows the game to use more memory for faster loading"
    ' Grafik Settings Tip & panel design
    Public MsgSettingsOptimizeMultithreadingCheckBoxToolTip As String = "Allows the game to use multiple CPU cores, thus increasing performance"
    ''' <summary>
    ''' Tooltips for the optimizing and extra checkboxes, matched to their captions by field name.
    ''' </summary>
    Public MsgSettingsOptimizeCPUCheckBoxToolTip As String = "Supports Intel HT CPUs, AMD Dualcore and 64 CPUs for better performance"
    Public MsgSettingsOptimizeHDDCheckBoxToolTip As String = "Files will be saved on you hard drive in order to minimize loading lags"
    Public MsgSettingsExtraWaterCheckBoxToolTip As String = "Water reflects all objects"
    Public MsgSettingsExtraBloodCheckBoxToolTip As String = "Blood is displayed longer"
    Public MsgSettingsExtraGrassCheckBoxToolTip As String = "Increases the visibility range of grass"
    ' Grafik Settings Tip
    Public MsgSettingsReflectionWindowsCheckBoxToolTip As String = "Windows reflect the light"
    ''' <summary>
    ''' Tooltips for the reflection, shadow and distant-rendering checkboxes, matched to the caption
    ''' fields above by name.
    ''' </summary>
    Public MsgSettingsReflectionWaterCheckBoxToolTip As String = "Simple landscape water reflection"
    Public MsgSettingsShadowSoftTrackBarShadowToolTip As String = "Softer shadows with higher resolution"
    Public MsgSettingsShadowSoftTreesCheckBoxToolTip As String = "Canopy shadows with higher resolution"
    Public MsgSettingsShadowNpcCheckBoxToolTip As String = "Actors cast shadows"
    Public MsgSettingsShadowBodysCheckBoxToolTip As String = "Actors cast shadows on themselves"
    Public MsgSettingsShadowTorchCheckBoxToolTip As String = "Torches cast a shadow on the area"
    Public MsgSettingsShadowTreesCheckBoxToolTip As String = "Shadow cast by trees"
    Public MsgSettingsShadowGrassCheckBoxToolTip As String = "Shadows on grass"
    Public MsgSettingsLodLandCheckBoxToolTip As String = "Disables or enables distant landscape"
    Public MsgSettingsLodBuildingsCheckBoxToolTip As String = "Buildings will be visible in the distance"
    Public MsgSettingsLodTreesCheckBoxToolTip As String = "Trees will be visible in the distance"
    '
    ' Others Settings Tips
    Public MsgSettingsScreenshotsCheckBoxToolTip As String = "Enable or disable screenshot function (does not work with Anti-Aliasing activated)"
    ''' <summary>
    ''' This field and MsgSettingsScreenshotsLabelToolTip hold identical text. They are still
    ''' separate fields, so editing one leaves the other as it was.
    ''' </summary>
    Public MsgSettingsScreenshotsIndexBoxToolTip As String = "The screenshot index determines what value the first screenshot will have in its file name"
    Public MsgSettingsScreenshotsLabelToolTip As String = "The screenshot index determines what value the first screenshot will have in its file name"
    Public MsgSettingsOptimize02BackgroundloadingCheckBoxToolTip As String = "Files will be loaded in the background, thus minimizing loading lags"
    Public MsgSettingsOptimize02TreeCloningCheckBoxToolTip As String = "Trees in the background will be cloned, thus increasing performance"
    ''' <summary>
    ''' The hardware and software audio tooltips differ only in the word before "acceleration".
    ''' </summary>
    Public MsgSettingsAudioHardwareRadioButtonToolTip As String = "Determines if audio hardware acceleration will be used"
    Public MsgSettingsAudioSoftwareRadioButtonToolTip As String = "Determines if audio software acceleration will be used"
    '
    ' Connection Settings
    Public MsgConnectionServerTitle As String = "Server status"
    Public MsgConnectionOnlineMode As String = "Online mode"
    Public MsgConnectionOfflineMode As String = "Offline mode"
    ''' <summary>
    ''' One "no connection" caption per download server, numbered to match ServerName1 to
    ''' ServerName3 below. The spaces around the dash are part of each value.
    ''' </summary>
    Public MsgConnectionButtonServer1NoConnection As String = "Server 1   -   No connection"
    Public MsgConnectionButtonServer2NoConnection As String = "Server 2   -   No connection"
    Public MsgConnectionButtonServer3NoConnection As String = "Server 3   -   No connection"
    '
    Public MsgConnectionServer As String = "Server"
    ''' <summary>
    ''' The status words are lowercase, so they read as part of a longer phrase such as one that
    ''' starts with MsgConnectionServer.
    ''' </summary>
    Public MsgConnectionOnline As String = "online"
    Public MsgConnectionOffline As String = "offline"
    Public MsgConnectionConnected As String = "connected"
    '
    Public MsgConnectionServerCheckBoxActive As String = "Search for servers and updates active."
    ''' <summary>
    ''' Active and inactive texts for the server-search checkbox. They form a pair, one for each
    ''' checkbox state.
    ''' </summary>
    Public MsgConnectionServerCheckBoxInActive As String = "Search for servers and updates not active."
    '
    Public MsgUpdateServerStatusLabelNetActive As String = "Internet connection active"
    ''' <summary>
    ''' Status-label texts for three connection states plus an online note.
    ''' MsgConnectionServerNoteLabel is a general note, not a state.
    ''' </summary>
    Public MsgUpdateServerStatusLabelNetInActive As String = "No internet connection"
    Public MsgUpdateServerStatusLabelNoConnection As String = "Connection deactivated"
    Public MsgUpdateServerStatusLabelOnline As String = "Update server online"
    Public MsgConnectionServerNoteLabel As String = "Note: Certain firewalls and network settings can prevent the launcher from updating."
    '
    ' Addon content Message
    Public MsgAddonContentNoDataDirectory As String = "No data directory found. The addon content can not be downloaded."
    ''' <summary>
    ''' Short addon texts. They have no surrounding spaces, so the caller adds any separator.
    ''' </summary>
    Public MsgAddonAddonText As String = "Addon"
    Public MsgAddonLoadingText As String = "loading..."
    '
    ' Videos
    Public MsgVideoNoConnection As String = "User videos cannot be shown as there is no connection to the server."
    Public MsgVideoButtonTrailerRelease As String = "Release trailer"
    Public MsgVideoButtonTrailer2008 As String = "Trailer 2008"
    Public MsgVideoButtonTrailer2007 As String = "Trailer 2007"
    Public MsgVideoButtonTrailer2006 As String = "Trailer 2006"
    Public MsgVideoButtonTrailerSprecher As String = "Voice Trailer"
    Public MsgVideoButtonUser As String = "User videos"
    ''' <summary>
    ''' Two video-count texts: one for when videos were found, one for when none are loaded.
    ''' </summary>
    Public MsgVideoVideoCount As String = "Videos found"
    Public MsgVideoVideoCountNo As String = "No videos loaded"
    ''' <summary>
    ''' The arrow characters are non-ASCII. The source file must be saved in an encoding that keeps
    ''' them, such as UTF-8, or the button captions come out garbled.
    ''' </summary>
    Public MsgVideoButtonUserNext As String = "Next Video ►"
    Public MsgVideoButtonUserPrevious As String = "◄ Previous"
    '
    'Mods
    Public MsgModsModWikiButton As String = "Wiki"
    Public MsgModsModListButton As String = "Online Mod list"
    Public MsgModsOwnModButton As String = "Propose your modification"
    ''' <summary>
    ''' Single quotes inside a double-quoted Visual Basic literal need no escaping. The space at the
    ''' end of the first piece separates the words once the two literals are joined.
    ''' </summary>
    Public MsgModsInfoNoteOnline As String = "Click 'Watch recent mods' in order " & _
     "to see some selected mods. A download possibility will also be available."
    Public MsgModsInfoNoteOffline As String = "The recent mod list cannot be loaded as there is no connection to the server."
    Public MsgModsDownloadWhileUpdate As String = "During update it is not possible to download a mod."
    Public MsgModsModDownloadButton As String = "Download"
    Public MsgModsModSectionLabel As String = "Category:"
    Public MsgModsModRequiredLabel As String = "Add on program:"
    Public MsgModsModRequiredNothingLabel As String = "No"
    Public MsgModsModAwardLabel As String = "This modification has been rewarded with the Modaward!"
    ''' <summary>
    ''' The mod-detail labels end in a space, and the version, percent and loading texts start with
    ''' one. Their spacing is part of the values: MsgModsModVersion has two leading spaces,
    ''' MsgModsModVersionSetup has one.
    ''' </summary>
    Public MsgModsModAutorLabel As String = "Author: "
    Public MsgModsModSizeLabel As String = "Size: "
    Public MsgModsModVersion As String = "  v"
    Public MsgModsModVersionSetup As String = " v"
    Public MsgModsModPercent As String = " %"
    Public MsgModsModLoading As String = " is being downloaded:   "
    '
    'Mod Designer
    Public MsgModDesignerHeader As String = "Propose mod"
    ''' <summary>
    ''' Texts for the mod-proposal form, in roughly the order of its fields. Each required entry has
    ''' a matching …Fail message below.
    ''' </summary>
    Public MsgModDesignerInfo As String = "Using this form you can add your mod to the Nehrim launcher."
    Public MsgModDesignerModAddButton As String = "Drag and drop the directory that includes all files of your mod here"
    Public MsgModDesignerGroupBox As String = "Mod Designer"
    Public MsgModDesignerCreateModButton As String = "Create mod file"
    Public MsgModDesignerModNameLabel As String = "Mod Name:"
    Public MsgModDesignerModLanguageLabel As String = "Language:"
    Public MsgModDesignerModAutorLabel As String = "Mod Author:"
    Public MsgModDesignerModVersionLabel As String = "Version:"
    Public MsgModDesignerModUrlLabel As String = "URL to forum thread:"
    Public MsgModDesignerModDescriptionLabel As String = "Mod description:"
    Public MsgModDesignerModSectionLabel As String = "Mod category:"
    Public MsgModDesignerModRequireLabel As String = "Add on programs?"
    Public MsgModDesignerSideMaskNoteButton As String = "Drag and drop a mod image here"
    ''' <summary>
    ''' The size notes state pixel dimensions as text only. Nothing in this file checks image sizes.
    ''' </summary>
    Public MsgModDesignerSideMaskSizeNote As String = "Image size 176 x 307"
    Public MsgModDesignerModPreviewLabel As String = "Thumbnail"
    Public MsgModDesignerModPreviewNoteButton As String = "Add thumbnail"
    ''' <summary>
    ''' The value starts with "mage" rather than "Image". It is displayed exactly as stored.
    ''' </summary>
    Public MsgModDesignerModPreviewSizeNote As String = "mage size 128 x 128"
    Public MsgModDesignerModUploadButton As String = "Upload mod file in the forum"
    Public MsgModDesignerModUploadLabel As String = "You need to zip the file first."
    Public MsgModDesignerModOpenButton As String = "Open mod files folder"
    Public MsgModDesignerModOpenLabel As String = "Look at the just created files."
    Public MsgModDesignerModCloseButton As String = "Close"
    Public MsgModDesignerModCreated As String = "The mod file was successfully created."
    ''' <summary>
    ''' Holds the same text as MsgModDesignerModRequireLabel, as a separate field.
    ''' </summary>
    Public MsgModDesignerModRequireFail As String = "Add on programs?"
    ''' <summary>
    ''' Validation messages, one for each required Mod Designer input: category, description, URL,
    ''' version, author, language and name.
    ''' </summary>
    Public MsgModDesignerModSectionFail As String = "You need a category."
    Public MsgModDesignerModDescriptionFail As String = "You need to enter a short description of the mod."
    Public MsgModDesignerModURLFail As String = "You need to add an URL to a release forum thread."
    Public MsgModDesignerModVersionFail As String = "You need to enter a version."
    Public MsgModDesignerModAutorFail As String = "You need to enter the author's name."
    Public MsgModDesignerModLanguageFail As String = "You need to select a language."
    Public MsgModDesignerModModNameFail As String = "You need to enter a mod name."
    ''' <summary>
    ''' A folder name with a space in it. Any path built from it has to keep the space.
    ''' </summary>
    Public MsgModDesignerMyModDirectory As String = "My Mod"
    ''' <summary>
    ''' The two add-on choices offered by the Mod Designer, the first meaning none is required.
    ''' </summary>
    Public MsgModDesignerModRequireNothing As String = "Nothing"
    Public MsgModDesignerModRequireOBSE As String = "OBSE"
    '
    'Mod Designer Sections
    Public MsgModDesignerModSectionBalance As String = "Balance/Gameplay"
    ''' <summary>
    ''' Category names for the Mod Designer. Each one is a separate field, so adding a category
    ''' means adding a field here.
    ''' </summary>
    Public MsgModDesignerModSectionCompanion As String = "Companions"
    Public MsgModDesignerModSectionCheats As String = "Cheats"
    Public MsgModDesignerModSectionDungeon As String = "Dungeon"
    Public MsgModDesignerModSectionFixes As String = "Fixes"
    Public MsgModDesignerModSectionGraphic As String = "Graphic changes"
    Public MsgModDesignerModSectionInterface As String = "Interface"
    Public MsgModDesignerModSectionLandscape As String = "Landscape"
    Public MsgModDesignerModSectionQuests As String = "Quests"
    Public MsgModDesignerModSectionRace As String = "Race"
    Public MsgModDesignerModSectionMounts As String = "Mounts"
    Public MsgModDesignerModSectionScript As String = "Scripts"
    Public MsgModDesignerModSectionHouse As String = "Houses"
    '
    ' Ini File created or copied messages
    Public MsgSettingIniNotUsable As String = "ini File is not correct. Use the Nehrim Launcher in order to generate a new one."
    ''' <summary>
    ''' The overwrite question and its title belong together as one prompt.
    ''' </summary>
    Public MsgSettingIniAlreadyThere As String = "There is already an ini file in the target directory, overwrite?"
    Public MsgSettingIniAlreadyThereTitle As String = "ini File Process"
    Public MsgSettingIniSuccess As String = "ini File successfully transferred. Settings saved."
    '
    ' INI location handling
    Public MsgSettingsINILocationLabel As String = "Location of the ini directory:"
    ''' <summary>
    ''' The trailing space separates the current path from this prefix when the two are joined.
    ''' </summary>
    Public MsgSettingsINIShowDirectory As String = "Current path: "
    Public MsgSettingsININehrimDirectoryRadioButton As String = "Nehrim directory"
    Public MsgSettingsINIStandardDirectoryRadioButton As String = "Standard directory"
    '
#End Region

#Region "Variables Website URL Source"

    ' ***************************************
    ' Server Adress
    ' ***************************************
    Public StandardServer As String = "http://dl3.modteam.example/"
    ''' <summary>
    ''' Holds the same address as StandardServer. The Mod, Vid, Inf and Pic source paths in this
    ''' region are all built from StandardServer only.
    ''' </summary>
    Public RescueServer As String = "http://dl3.modteam.example/"
    ' Mod source
    Public ModSource As String = StandardServer + "download/update/" + GameLC + "/" + LanguageLC + "/data/"
    ' Videoinfomation Source
    Public VidSource As String = StandardServer + "download/update/" + GameLC + "/" + LanguageLC + "/data/"
    ' Sur - file Source
    Public InfSource As String = StandardServer + "download/update/" + GameLC + "/" + LanguageLC + "/data/"
    ' Clpicture Source
    Public PicSource As String = StandardServer + "download/update/" + GameLC + "/" + LanguageLC + "/data/clpics/"

    ' ***************************************
    ' Download Server Adress
    ' ***************************************
    ' Download server adress
    Public ServerName1 As String = "dl1.modteam.exampl"
    Public Server1 As String = "http://" + ServerName1 + "e/"
    Public Server1AvailableTxt As String = "avail." + ServerName1 + ".txt"
    Public ServerName2 As String = "dl2.modteam.exampl"
    ''' <summary>
    ''' Same construction as Server1, using ServerName2.
    ''' </summary>
    Public Server2 As String = "http://" + ServerName2 + "e/"
    Public Server2AvailableTxt As String = "avail." + ServerName2 + ".txt"
    Public ServerName3 As String = "dl3.modteam.exampl"
    ''' <summary>
    ''' Same construction as Server1, using ServerName3.
    ''' </summary>
    Public Server3 As String = "http://" + ServerName3 + "e/"
    Public Server3AvailableTxt As String = "avail." + ServerName3 + ".txt"
    ''' <summary>
    ''' The same relative path that ModSource, VidSource and InfSource append to StandardServer, but
    ''' without a host, so it can be combined with any of Server1 to Server3.
    ''' </summary>
    Public ServerDirectory As String = "download/update/" + GameLC + "/" + LanguageLC + "/data/"

    ' ***************************************
    ' Nehrim Update variables
    ' ***************************************
    ' Version txt file
    Public NehrimVersionTxt As String = "nehrimversion.txt"
    ' Update name/file
    Public NehrimUpdateName As String = "NehrimUpdate"
    ''' <summary>
    ''' Copies the update name once at construction. Reassigning NehrimUpdateName later does not
    ''' change this field, since strings are immutable.
    ''' </summary>
    Public NehrimUpdateFile As String = NehrimUpdateName
    ' new information var nehrim.sur file = data info
    Public NehrimInfollSur As String = "infoll.sur"
    ' new information var for the addon files - Nehrim Addon Content File
    Public NehrimAddonContentTxt As String = "nehrimaddoncontent.sur"
    ' Addon name
    Public NehrimAddonName As String = "NehrimAddonPack"
    ''' <summary>
    ''' Copied the same way as NehrimUpdateFile, from the addon name declared just above.
    ''' </summary>
    Public NehrimAddonFile As String = NehrimAddonName

    ' ***************************************
    ' Client Pictures variables
    ' Please check is the countdown is similar in  My Project settings - Application
    ' ***************************************
    '
    ' CL Picture Change time
    Public CLPicCountDownSecs As Integer = 10
    ''' <summary>
    ''' Holds the countdown length in whole seconds.
    ''' </summary>
    Public ServerLCPicFolder As String = "clpics/"
    ''' <summary>
    ''' Joins ServerBaseFolder with the pictures folder name once, at construction.
    ''' ServerLCPicFolder is declared on the line above, so its value is already set when this
    ''' initializer runs.
    ''' </summary>
    Public ServerLCPicAdress As String = ServerBaseFolder + ServerLCPicFolder

    ' ***************************************
    ' Directory of application data in the 
    ' user application directory
    ' ***************************************
    '
    ' Launcher Data Folder 
    Public LocalBaseFolder As String = "NehrimLauncherData/"
    ' Launcher language Folder 
    Public LocalLanguageFolder As String = LanguageLC + "/"
    ' Launcher CL-PIC Folder 
    Public LocalCLPicFolder As String = "clpics/"
    ' Launcher Mods Folder 
    Public LocalModFolder As String = "mods/"
    ' Launcher Settings Folder 
    Public LocalSettingsFolder As String = "settings/"
    ' Launcher Addoncontent Folder 
    Public LocalAddonContentFolder As String = "addoncontent/"
    ' Launcher Update Folder 
    Public LocalUpdateFolder As String = "update/"
    ' String to the above folder
    Public LocalSettings As String = LocalBaseFolder + LocalLanguageFolder
    ' ***************************************
    'End Data Folder 
    ' ***************************************
    '
    ' ***************************************
    ' Url Link Variables 
    ' ***************************************
    Public ModNam As String = MsgModAwdardLinkLabel
    ' Variable Path
    Public LCPicPath As String = LocalSettings + LocalCLPicFolder
    ' PIC 1 URL Link
    Public LCPic1Url As String = "www.gamesite.example"
    ' PIC 2 URL Link
    Public LCPic2Url As String = "www.gamesite.example"
    ' PIC 3 URL Link
    Public LCPic3Url As String = "www.gamesite.example"
    ' PIC 4 URL Link
    Public LCPic4Url As String = "www.gamesite.example"
    ' PIC 5 URL Link
    Public LCPic5Url As String = "www.gamesite.example"
    ' PIC 6 URL Link
    Public LCPic6Url As String = "www.gamesite.example"
    ' Feature Link 1
    ' Feature Link 2
    ' Feature Link 3
    ' Feature Link 4
    '
    'Video Analyse Constants
    Public Vidurl As String = "http://www.youtube.com/v/"
    Public vid1 As String = "QGkqjabgVks"
    Public vid2 As String = "Qs6Em67iuPk"
    Public vid3 As String = "CoQAQuaEFCg"
    Public vid4 As String = "3mhp0NOaRXU"
    Public vid5 As String = "mMGgaXgrhFE"
    ''' <summary>
    ''' The player URL starts as the video prefix followed by the first video id.
    ''' </summary>
    Public CurrentPlaying As String = Vidurl + vid1
    ''' <summary>
    ''' Copies the starting URL once. CurrentPlayingStart keeps the first video's address even after
    ''' CurrentPlaying is reassigned, so the player can return to it.
    ''' </summary>
    Public CurrentPlayingStart As String = CurrentPlaying
    '
    ' ***************************************
    ' Web URL variables
    ' ***************************************
    '
    ' Team URL 
    Public web1 As String = "http://www.modteam.example"
    ' Game URL 
    Public web2 As String = "http://www.gamesite.example"
    ' Wiki news URL 
    Public web3 As String = "http://www.modteam.example/wiki/"
    ' PLanet OBlivion Mod MAp URL 
    Public web4 As String = "http://map.planetoblivion.de/component/option," & _
     "com_gmaps/task,viewmap/mapId,6/Itemid,42/"
    ''' <summary>
    ''' The &amp; inside the quotes is part of the URL query string, not the Visual Basic
    ''' concatenation operator.
    ''' </summary>
    Public web5 As String = "http://www.modteam.example/forum/viewtopic.php?f=79&t=2362"
    Public web6 As String = "http://www.modteam.example/forum/viewtopic.php?f=86&t=2894"
    Public web7 As String = "http://www.modteam.example/community/mods/"
    Public web8 As String = "http://www.modteam.example/support/changelogs/"

    ' ***************************************
    ' Menu URL variables declarations
    ' ***************************************
    '
    ' menu URL normal
    Public MsgNehrimURL As String = web2
    ' menu Data URL normal URL
    Public MsgNehrimDataURL As String = DownloadWebSite
    ' menu URL Videos 
    Public UrlsNews As String = web1
    ' menu URL Forum 
    Public UrlsForum As String = web1 + "/forum"
    ' menu URL Modlist 
    Public MsgModsModUploadURL As String = web5
    ' menu URL Modlist 
    Public MsgModsModWikiURL As String = web3
    ' menu URL Modlist 
    Public MsgModsModListURL As String = web6
    ' menu URL Modawardlist
    Public MsgModAwardURL As String = web7
    ' menu URL Modmap
    Public MsgModMapURL As String = web4

#End Region

#Region "Variables Backgroundworker Downloading"

    '**************************************
    ' VARIABLEs
    '**************************************
    ' Counter Var for pics1-6 (Number of CLPics)
    Public Counter As Integer = 0
    '
    ' Backgroundworker WebClient for all downloading functions of the launcher
    Dim WithEvents worker As New BackgroundWorker
    '
    Dim buffer(32768) As Byte  ' 2^15 = 32768
    ''' <summary>
    ''' Byte counters of type Long, both starting at 0. They can hold counts beyond Integer.MaxValue
    ''' (2,147,483,647), which an Integer field would overflow on.
    ''' </summary>
    Dim totBytes As Long = 0
    Dim curBytes As Long = 0
    ' Download percentage
    Dim percentLoaded As Integer
    '
    ' Backgroundworker WebClient for Getting Infoll.sur file 
    Dim WithEvents myWebClientInfoll As New WebClient
    ''' <summary>
    ''' Declared WithEvents so its events can be handled with Handles clauses; myWebClientInfoll
    ''' above is a separate instance, the one that downloads. A WebClient runs one request at a time, so
    ''' separate clients let the info file and the pictures download independently of each other.
    ''' </summary>
    Dim WithEvents WebClientInfoll As New WebClient
    '
    ' Backgroundworker WebClient Launcher Pictures
    Dim WithEvents myWebClientCL As New WebClient
    ''' <summary>
    ''' Same split as for the info file: two clients for the launcher pictures, myWebClientCL above
    ''' being the one that downloads.
    ''' </summary>
    Dim WithEvents WebClientCL As New WebClient
    ' Launcher Pictures Counter
    Dim PicCounter As Integer = 0


#End Region

#Region "Variables Menu Buttons"

    '**************************************
    ' MENU Variables
    '**************************************
    '
    'Button ClickCounter
    Dim ClickCount As Integer = 1

#End Region

#Region "Variables Update ESM ESP Plugins Text"

    ' ***************************************
    ' ESP ESM Variables
    ' ***************************************
    '
    ' Nehrim Data Directory
    Public ESM_ESP_Path As String = My.Computer.FileSystem.CurrentDirectory + "/Data/"
    ' Plugins text Directory
    Public Plugins_txt_Path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "/Oblivion/Plugins.txt"
    ' Global PLugins var
    Public Plugins_txt_Path_Global As String = Plugins_txt_Path
    'Local Plugins var (not working because of launcher path)
    Public Plugins_txt_Path_Local As String = "Plugins.txt"
    ' Counting ESP ESM files
    Public DataFileCounter As Integer = 0
#End Region

#Region "Variables Screen Resolution"

    ' ***************************************
    ' Screen Resolution Variables
    ' ***************************************
    Public b As Integer = 0
    Public x As Integer = 0
    Public y As Integer = 0

#End Region

#Region "Mouse Postions"

    ''' <summary>
    ''' MouseButtons is a flags enumeration, so one value can combine several buttons. The field
    ''' starts at None, which is zero and means no button is recorded.
    ''' </summary>
    Public MouseButton As MouseButtons = MouseButtons.None

#End Region

End Class
