Imports System.Reflection
Imports System.Threading
Imports NehrimLauncher

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The launcher's windows live on one UI thread of their own, as in the program; tests reach them
''' through Run and Post and answer their message boxes with Answer.
''' </summary>
Friend Module Ui

    Private Pump As Control
    Public ReadOnly Errors As New List(Of Exception)

    Private Sub Start()
        SyncLock Errors
            If Pump Is Nothing Then StartThread()
        End SyncLock
    End Sub

    Private Sub StartThread()
        Dim Ready As New ManualResetEvent(False)
        Dim UiThread As New Thread(Sub()
                                       AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
                                       Pump = New Control()
                                       Pump.CreateControl()
                                       Dim Handle As IntPtr = Pump.Handle
                                       Ready.Set()
                                       Application.Run()
                                   End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        Ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Runs work on the UI thread and waits for it; work that opens a message box fails the test
    ''' with the box's text (use Post and Answer for that).
    ''' </summary>
    Function Run(Of T)(ByVal Work As Func(Of T)) As T
        Start()
        Dim Pending As IAsyncResult = Pump.BeginInvoke(Work)
        If Not Pending.AsyncWaitHandle.WaitOne(60000) Then
            Dim Box As Form = OpenMessageBox()
            Throw New TimeoutException("The UI thread is held" & If(Box Is Nothing, ".", " by the message box: " & MessageText(Box)))
        End If
        Try
            Return CType(Pump.EndInvoke(Pending), T)
        Catch Failure As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure.InnerException).Throw()
            Throw
        End Try
    End Function

    Sub Run(ByVal Work As Action)
        Run(Function()
                Work()
                Return True
            End Function)
    End Sub

    ''' <summary>Queues work that may open a message box, without waiting for it.</summary>
    Function Post(ByVal Work As Action) As IAsyncResult
        Start()
        Return Pump.BeginInvoke(Work)
    End Function

    ''' <summary>Waits until posted work has returned, message boxes answered.</summary>
    Sub Await(ByVal Posted As IAsyncResult)
        If Not Posted.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("The posted work did not return.")
    End Sub

    Sub WaitFor(ByVal Condition As Func(Of Boolean), ByVal What As String, Optional ByVal Seconds As Integer = 30)
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Do Until Run(Condition)
            If Now > Deadline Then Throw New TimeoutException("Waited in vain for " & What & ". " & String.Join(" | ", Errors.Select(Function(e) e.Message)))
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Waits for a message box, closes it with Result and returns its text once the box is gone.
    ''' Posted work that opened it then goes on, and Await waits for it; an event handler that
    ''' opened it, such as a download's completion, may go on only later, so wait with WaitFor
    ''' for what it does after the box.
    ''' </summary>
    Function Answer(Optional ByVal Result As DialogResult = DialogResult.OK, Optional ByVal Seconds As Integer = 30, Optional ByVal Record As Action(Of String) = Nothing) As String
        Dim Text As String = Nothing
        Dim Box As Form = Nothing
        WaitFor(Function()
                    Box = OpenMessageBox()
                    If Box Is Nothing Then Return False
                    Text = MessageText(Box)
                    If Record IsNot Nothing Then Record(Text)
                    Box.DialogResult = Result
                    ' Mono's dialog loop notices the result only with the next window message.
                    Box.Invalidate()
                    Return True
                End Function, "a message box", Seconds)
        WaitFor(Function() Not Application.OpenForms.Cast(Of Form).Contains(Box), "the message box to close", Seconds)
        Return Text
    End Function

    ''' <summary>Waits for posted work that opens one message box, checks its text and answers it.</summary>
    Sub Await(ByVal Posted As IAsyncResult, ByVal Message As String, Optional ByVal Result As DialogResult = DialogResult.OK)
        Assert.Equal(Message, Answer(Result))
        Await(Posted)
    End Sub

    ''' <summary>The text of Mono's message box form.</summary>
    Private Function MessageText(ByVal Box As Form) As String
        Return CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
    End Function

    Function OpenMessageBox() As Form
        Return Application.OpenForms.Cast(Of Form).ToArray().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
    End Function

    ''' <summary>Raises a control's event the way Windows Forms does, through its On method.</summary>
    Sub Raise(ByVal Target As Control, ByVal Name As String, ByVal Args As EventArgs)
        Try
            Target.GetType().GetMethod("On" & Name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
        Catch Failure As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure.InnerException).Throw()
        End Try
    End Sub

    Function MessageBoxShown() As Boolean
        Return Run(Function() OpenMessageBox() IsNot Nothing)
    End Function

End Module

''' <summary>
''' A game folder as users have it, made fresh for each test under build/tests: Data/ with data
''' files and the add-on packs the download-server stand-in lists, and the game stand-in under the
''' names the launcher starts. The game's INI folders under HOME are emptied too.
''' </summary>
Friend Class GameFolder

    Public Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))
    Public Shared ReadOnly StandIn As String = Path.Combine(Repo, "stubs/game/bin/Debug/net48/GameStandIn.exe")
    Public Shared ReadOnly IniFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "/My Games/Oblivion/"
    Public Shared ReadOnly PluginsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "/Oblivion/"
    Private Shared Count As Integer
    Public ReadOnly Root As String

    Sub New(Optional ByVal DataFiles As String = "Oblivion.esm Nehrim.esm NehrimExtras.esp NehrimAddonPack_1.bsa NehrimAddonPack_2.bsa",
            Optional ByVal Programs As String = "Oblivion.exe obse_loader.exe unins000.exe")
        Count += 1
        Root = Path.Combine(Repo, "build/tests", Process.GetCurrentProcess().Id & "-" & Count)
        Directory.CreateDirectory(Root)
        If DataFiles IsNot Nothing Then
            Directory.CreateDirectory(File("Data"))
            For Each Name In DataFiles.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                IO.File.WriteAllText(File("Data/" & Name), "")
            Next
        End If
        For Each Name In Programs.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            IO.File.Copy(StandIn, File(Name))
        Next
        For Each Folder In {IniFolder, PluginsFolder}
            If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
            Directory.CreateDirectory(Folder)
        Next
        Server.Restore()
    End Sub

    ''' <summary>An existing game folder, as a child process is handed it.</summary>
    Sub New(ByVal ExistingRoot As String, ByVal Existing As Boolean)
        Root = ExistingRoot
    End Sub

    Function File(ByVal Name As String) As String
        Return Path.Combine(Root, Name)
    End Function

    ''' <summary>Makes NehrimLauncherData/en/Name, as the launcher's markers are made.</summary>
    Sub Mark(ByVal Name As String)
        Directory.CreateDirectory(File("NehrimLauncherData/en"))
        IO.File.WriteAllText(File("NehrimLauncherData/en/" & Name), "")
    End Sub

    ''' <summary>What the game stand-in logged, waiting a little for a program just started.</summary>
    Function StandInLog(ByVal Expected As String) As String
        Dim Log As String = ""
        For Tries = 1 To 100
            If IO.File.Exists(File("GameStandIn.log")) Then Log = IO.File.ReadAllText(File("GameStandIn.log"))
            If Log.Contains(Expected) Then Exit For
            Thread.Sleep(100)
        Next
        Return Log
    End Function

End Class

''' <summary>
''' The download-server stand-in's folder (build/server): tests change its files and every new game
''' folder puts them back.
''' </summary>
Friend Module Server

    Public ReadOnly Data As String = Path.Combine(GameFolder.Repo, "build/server/download/update/nehrim/en/data/")
    Private ReadOnly Saved As New Dictionary(Of String, Byte())

    Sub Write(ByVal Name As String, ByVal Content As String)
        If Not Saved.ContainsKey(Name) Then Saved(Name) = If(File.Exists(Data & Name), File.ReadAllBytes(Data & Name), Nothing)
        File.WriteAllText(Data & Name, Content)
    End Sub

    ''' <summary>Pads a served installer with zeros to Megabytes, so that its download takes many progress steps.</summary>
    Sub Pad(ByVal Name As String, ByVal Megabytes As Integer)
        If Not Saved.ContainsKey(Name) Then Saved(Name) = File.ReadAllBytes(Data & Name)
        Using Installer As New FileStream(Data & Name, FileMode.Open)
            Installer.SetLength(Megabytes * 1048576L)
        End Using
    End Sub

    Sub Restore()
        For Each Entry In Saved
            If Entry.Value Is Nothing Then File.Delete(Data & Entry.Key) Else File.WriteAllBytes(Data & Entry.Key, Entry.Value)
        Next
        Saved.Clear()
    End Sub

End Module

''' <summary>Starts the launcher in a game folder the way the program does: frmMain's default instance.</summary>
Friend Module Launcher

    Public ReadOnly ChildProgram As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NehrimLauncher.Tests.exe")

    Function Open(ByVal Game As GameFolder) As frmMain
        ' A message box left open by a failed test is closed first.
        Do While MessageBoxShown()
            Answer(DialogResult.Cancel)
        Loop
        Return Run(Function()
                       Environment.CurrentDirectory = Game.Root
                       With NehrimLauncher.My.MyProject.Forms
                           .frmMain = Nothing
                           .FormMod = Nothing
                           .FormModUpload = Nothing
                           .FormResSave = Nothing
                           .frmMain.Show()
                           Return .frmMain
                       End With
                   End Function)
    End Function

    ''' <summary>Opens the launcher online and waits until it has picked a server and compared versions.</summary>
    Function OpenOnline(ByVal Game As GameFolder) As frmMain
        Dim Main As frmMain = Open(Game)
        WaitFor(Function() Main.NetState >= 5 OrElse (Main.NetState = 4 AndAlso Main.ButtonUpdate.Enabled), "the version check")
        Return Main
    End Function

    ''' <summary>
    ''' Runs a scenario of ChildEntry in a process of its own in the game folder, for jobs that end
    ''' the launcher; returns the exit code.
    ''' </summary>
    Function RunChild(ByVal Scenario As String, ByVal Game As GameFolder, ParamArray Answers As String()) As Integer
        Dim Arguments As String = """" & ChildProgram & """ " & Scenario & " """ & Game.Root & """ " & String.Join(" ", Answers)
        Using Child As Process = Process.Start(New ProcessStartInfo("mono", Arguments) With {.UseShellExecute = False})
            If Not Child.WaitForExit(90000) Then
                Child.Kill()
                Throw New TimeoutException("The child " & Scenario & " did not end.")
            End If
            Return Child.ExitCode
        End Using
    End Function

End Module
