Imports System.Threading
Imports NehrimLauncher

''' <summary>
''' Entry of a child process, for jobs that end the launcher: opens the launcher in the game folder
''' it is handed and runs a scenario, while another thread answers every message box (with the
''' answers it is handed, then OK) and writes each text to dialogs.log, with the window's title,
''' LabelShowPercent at that moment and the thread that shows the box, until the launcher ends the process.
''' </summary>
Module ChildEntry

    Private Declare Sub ExitNow Lib "libc" Alias "_exit" (ByVal Code As Integer)

    Sub Main(ByVal Args As String())
        Dim Game As New GameFolder(Args(1), True)
        ' End stops the process here: its code is kept, and Mono's finalizers at shutdown, which can
        ' meet a window's double buffer half built by a paint that End cut short, are skipped.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() ExitNow(Environment.ExitCode)
        Dim Answers As New Queue(Of String)(Args.Skip(2))
        Dim Answering As New Thread(Sub()
                                        Do
                                            Dim Result As DialogResult = If(Answers.Count > 0, [Enum].Parse(GetType(DialogResult), Answers.Dequeue()), DialogResult.OK)
                                            Answer(Result, 600, Sub(Text)
                                                                    Dim Window As frmMain = Application.OpenForms.OfType(Of frmMain).FirstOrDefault()
                                                                    IO.File.AppendAllText(Game.File("dialogs.log"), Text & vbTab & Window?.Text & vbTab & Window?.LabelShowPercent.Text & vbTab & If(OpenMessageBox().InvokeRequired, "worker thread", "UI thread") & vbLf)
                                                                End Sub)
                                        Loop
                                    End Sub)
        Answering.IsBackground = True
        Answering.Start()
        Dim Main As frmMain = Launcher.Open(Game)
        IO.File.WriteAllText(Game.File("child.ready"), "")
        Select Case Args(0)
            Case "update"
                WaitFor(Function() Main.ButtonUpdate.Enabled, "the update notice", 60)
                Post(Sub() Main.ButtonUpdate.PerformClick())
            Case "start"
                Post(Sub() Main.ButtonStartNehrim.PerformClick())
            Case "quit"
                Post(Sub() Main.ButtonExitLauncher.PerformClick())
            Case "close"
                Post(Sub() Main.ButtonXClose.PerformClick())
        End Select
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
