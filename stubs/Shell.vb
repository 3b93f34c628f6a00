' Stand-in for one member of Visual Basic's run-time library, Interaction.Shell, which fails on this
' Mono with FileNotFoundException even when the program is in the current folder. Declared in the
' launcher's own namespace, it is the Shell that the launcher's calls bind to: it starts the named
' program from the current folder with the rest of the command line as its arguments.

''' <summary>
''' Starts a program the way Shell does and returns its process id.
''' </summary>
Module VisualBasicShell

    Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        Dim CommandLine As String = PathName.Trim()
        Dim ProgramEnd As Integer = If(CommandLine.StartsWith(""""), CommandLine.IndexOf(""""c, 1) + 1, CommandLine.IndexOf(" "c))
        If ProgramEnd <= 0 Then ProgramEnd = CommandLine.Length
        Dim Program As String = CommandLine.Substring(0, ProgramEnd).Trim(""""c)
        Dim Arguments As String = CommandLine.Substring(ProgramEnd).Trim()
        Return Process.Start(IO.Path.Combine(IO.Directory.GetCurrentDirectory(), Program), Arguments).Id
    End Function

End Module
