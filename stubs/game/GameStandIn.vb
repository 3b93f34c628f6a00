' Stand-in for the game (Oblivion.exe), its script-extender loader (obse_loader.exe), its
' uninstaller (unins000.exe) and the installers that the launcher downloads. Started under any of
' those names, it appends one line to GameStandIn.log in the current folder, its own file name and
' its arguments, and ends.

Imports System.IO

Module GameStandIn

    Sub Main(ByVal Args As String())
        Dim Name As String = Path.GetFileName(System.Reflection.Assembly.GetEntryAssembly().Location)
        File.AppendAllText("GameStandIn.log", Name & " " & String.Join(" ", Args) & Environment.NewLine)
    End Sub

End Module
