' Stand-in for the game client: writes a line saying it started, with its arguments, to
' client.log beside itself.
Imports System.IO
Imports System.Reflection

Module Program
    Sub Main(args As String())
        ' The launcher names it "bin\client.exe": read the backslash as the folder separator it is.
        Dim self = Assembly.GetEntryAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar)
        File.AppendAllText(Path.Combine(Path.GetDirectoryName(self), "client.log"), "client started: " & String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
