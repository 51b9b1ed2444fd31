' Stand-in for 7-Zip's 7z.exe: runs Debian's 7z (p7zip-full) with the same arguments and
' returns its exit code.
Imports System.Diagnostics

Module Program
    Function Main() As Integer
        Dim args = Environment.GetCommandLineArgs().Skip(1).Select(Function(a) """" & a.Replace("""", "\""") & """")
        Using p = Process.Start(New ProcessStartInfo("7z", String.Join(" ", args)) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function
End Module
