Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>
''' Four folders up from the test output folder, then into the built client program; GetFullPath
''' collapses the ".." parts so that File.Copy gets a plain path.
''' </summary>
Public Class ClientTests
    Private Shared ReadOnly ClientExe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "client", "bin", "client.exe"))

    ''' <summary>The PT-BR client as an install leaves it: served files, bin/client.exe and a completed installer log.</summary>
    Private Shared Function Installed(client As String) As String
        ' Builds the PT-BR client as an install leaves it, so the play and uninstall tests can
        ' start without a download.
        Dim folder = Path.Combine(client, "CLIENT_PT_BR")
        Directory.CreateDirectory(Path.Combine(folder, "data"))
        Directory.CreateDirectory(Path.Combine(folder, "bin"))
        Directory.CreateDirectory(Path.Combine(folder, "update"))
        ' Both files come from the same PRD base that the launcher reads, so their content is
        ' exactly what the server serves.
        Using web As New WebClient()
            web.DownloadFile(Base1 & "Client/client.ini", Path.Combine(folder, "client.ini"))
            web.DownloadFile(Base1 & "Client/data/world.dat", Path.Combine(folder, "data", "world.dat"))
        End Using
        ' Copying in a real program gives ABRIR_JOGO something to start; its client.log is the
        ' proof that it ran.
        File.Copy(ClientExe, Path.Combine(folder, "bin", "client.exe"))
        ' With "completed" in this log, the count leaves out the Instalador parts (RulesTests
        ' checks this).
        File.WriteAllText(Path.Combine(folder, "update", "Instalador.log"), "completed")
        Return folder
    End Function

    <Fact>
    Public Sub DownloadFetchesFilesAndInstallsTheClient()
        ' NewClient has just deleted the AURORA folder, so nothing under CLIENT_PT_BR exists yet
        ' and every listed file must be fetched.
        Dim folder = Path.Combine(NewClient(), "CLIENT_PT_BR")
        Using form = OpenLauncher()
            form.PLAY_NOW.PerformClick()
            Dim seen As New HashSet(Of String)
            ' The labels are rewritten many times during the download, and only their last text
            ' survives, so each intermediate text is collected here.
            AddHandler form.ATUALIZAR_JOGO.TextChanged, Sub() seen.Add(form.ATUALIZAR_JOGO.Text)
            AddHandler form.Label1.TextChanged, Sub() seen.Add(form.Label1.Text)
            WithDialogs(Sub()
                            form.ATUALIZAR_JOGO.PerformClick()
                            ' Pump returns True as soon as ABRIR_JOGO appears, which is the sign
                            ' that the whole list was worked through; 90 seconds is only an upper
                            ' bound.
                            Assert.True(Pump(90000, Function() form.ABRIR_JOGO.Visible), "the download did not finish")
                        End Sub)
            Assert.Empty(Messages)
            ' With 16 counted files, one finished file gives 1/16 = 6.25, shown as 6%.
            Assert.Contains("Baixando 6%", seen)
            Assert.Contains("Baixando 100%", seen)
            ' Under en-US the byte counts use a dot, for example "1.50 KB / 2.00 KB".
            Assert.Contains(seen, Function(t) Regex.IsMatch(t, "^[\d.]+ KB / [\d.]+ KB$"))
            Assert.Equal("server=PRD", File.ReadAllText(Path.Combine(folder, "client.ini")).Trim())
            Assert.True(File.Exists(Path.Combine(folder, "data", "world.dat")))
            Assert.True(File.Exists(Path.Combine(folder, "bin", "client.exe")))
            Assert.Equal("completed", File.ReadAllText(Path.Combine(folder, "update", "Instalador.log")))
            ' The archive parts must be gone from the client folder once they have been extracted.
            Assert.Empty(Directory.GetFiles(folder, "Instalador.*"))
            Assert.True(form.DESINSTALAR_JOGO.Visible)
            Assert.False(form.ATUALIZAR_JOGO.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FailedDownloadsAreReportedAndInstallNothing()
        Dim folder = Path.Combine(NewClient(), "CLIENT_PT_BR")
        Using form = OpenLauncher()
            form.PLAY_NOW.PerformClick()
            ' A base with no files under it makes every download fail, while the list itself was
            ' already built from the PRD files.
            form.sURLGITHUB.Text = Base1 & "missing/"
            WithDialogs(Sub()
                            form.ATUALIZAR_JOGO.PerformClick()
                            Assert.True(Pump(60000, Function() form.ABRIR_JOGO.Visible), "the download did not finish")
                        End Sub)
            ' Only the text up to and including ": " is compared, because the rest is the
            ' exception's message. The two download errors come in list order, and the extraction
            ' fails because no archive arrived.
            Assert.Equal({"Erro ao baixar data/world.dat: ", "Erro ao baixar client.ini: ", "Erro ao extrair Instalador.zip: "}, Messages.Select(Function(m) m.Substring(0, m.IndexOf(": ") + 2)))
            ' A failed run must leave no partial files behind.
            Assert.Empty(Directory.GetFiles(folder))
            Assert.Empty(Directory.GetFiles(Path.Combine(folder, "data")))
            Assert.False(File.Exists(Path.Combine(folder, "update", "Instalador.log")))
        End Using
    End Sub

    <Fact>
    Public Sub PlayStartsTheClientAndCloses()
        Dim folder = Installed(NewClient())
        ' This test has no Using block, because clicking ABRIR_JOGO disposes the form itself
        ' (checked at the end).
        Dim form = OpenLauncher()
        form.PLAY_NOW.PerformClick()
        form.ABRIR_JOGO.PerformClick()
        Dim log = Path.Combine(folder, "bin", "client.log")
        ' The client writes client.log beside itself, so the log's existence proves that the
        ' process was started.
        Assert.True(Pump(20000, Function() File.Exists(log)), "client.exe did not start")
        Assert.StartsWith("client started", File.ReadAllText(log))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub UninstallRemovesTheClientButKeepsUpdate()
        Dim folder = Installed(NewClient())
        Using form = OpenLauncher()
            form.PLAY_NOW.PerformClick()
            Assert.True(form.DESINSTALAR_JOGO.Visible)
            WithDialogs(Sub() form.DESINSTALAR_JOGO.PerformClick())
            Assert.Empty(Messages)
            ' Uninstall removes everything but the update folder, and it clears Instalador.log, so
            ' the next count asks for a full download again ("Baixar").
            Assert.Equal({"update"}, Directory.GetFileSystemEntries(folder).Select(Function(p) Path.GetFileName(p)))
            Assert.True(File.Exists(Path.Combine(folder, "update", "fileVersion.inf")))
            Assert.False(File.Exists(Path.Combine(folder, "update", "Instalador.log")))
            Assert.True(form.ATUALIZAR_JOGO.Visible)
            Assert.Equal("Baixar", form.ATUALIZAR_JOGO.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenFolderRunsExplorerOnTheClientFolder()
        Dim folder = Path.Combine(NewClient(), "CLIENT_PT_BR")
        ' GetTempFileName creates the file empty, so ReadAllText in the poll never fails before
        ' the explorer line is written.
        Dim log = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        Using form = OpenLauncher()
            form.PLAY_NOW.PerformClick()
            WithDialogs(Sub() form.ABRIR_LOCAL.PerformClick())
            ' The file named in EXPLORER_LOG is expected to gain "explorer: " followed by the
            ' client folder.
            Assert.True(Pump(10000, Function() File.ReadAllText(log).Contains("explorer: " & folder)), "explorer.exe was not run")
        End Using
    End Sub
End Class
