' Stand-in for the game client: writes a line saying it started, with its arguments, to
' client.log beside itself.
Imports System.IO

Module Program
    Sub Main(args As String())
        Dim log = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "client.log")
        File.AppendAllText(log, "client started: " & String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
