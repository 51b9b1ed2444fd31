''' <summary>
''' Checks the rules behind Form1's counts and labels: which files are pending after comparing the
''' update lists with the disk, how byte counts and progress are written, which banner links may be
''' opened, and which errors reach a message box. The update lists are written straight into the
''' folders after the launcher has opened, and then PLAY_NOW or a private method is driven. Hash
''' produces the "name -- hash" form that the checksum list uses, and Pending reads the resulting
''' list from ListBox1.
''' </summary>
Public Class RulesTests
    ''' <summary>
    ''' MD5 of the UTF-8 bytes, in Base64; a file counts as current when its content gives the same
    ''' text as its line in the checksum list.
    ''' </summary>
    Private Shared Function Hash(content As String) As String
        Using md5 = Security.Cryptography.MD5.Create()
            Return Convert.ToBase64String(md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(content)))
        End Using
    End Function

    Private Shared Function Pending(form As Form1) As String()
        Return form.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub CountHoldsMissingAndChangedFilesAndInstallerPartsUntilCompleted()
        Dim client = NewClient()
        Using form = OpenLauncher()
            Dim folder = Path.Combine(client, "CLIENT_PT_BR")
            ' The name list has a blank line between its entries, and it has a matching blank line
            ' in the checksum list.
            File.WriteAllLines(Path.Combine(client, "update", "update-server1.inf"), {"same.txt", "", "changed.txt", "missing.txt"})
            ' same.txt matches its content, changed.txt holds "new" but lists the hash of "old",
            ' and missing.txt has no file on disk.
            File.WriteAllLines(Path.Combine(client, "update", "update-server1c.inf"), {"same.txt -- " & Hash("same"), "", "changed.txt -- " & Hash("old"), "missing.txt -- " & Hash("x")})
            File.WriteAllText(Path.Combine(folder, "same.txt"), "same")
            File.WriteAllText(Path.Combine(folder, "changed.txt"), "new")
            File.WriteAllText(Path.Combine(folder, "update", "Instalador.log"), "completed")
            WithDialogs(Sub() form.PLAY_NOW.PerformClick())
            ' A file whose hash differs is also announced in a message box, with its name followed
            ' by "Não funciona".
            Assert.Equal({"changed.txt Não funciona"}, Messages)
            ' Missing files come before changed ones here, even though the list names changed.txt
            ' first; ACABOU closes the list.
            Assert.Equal({"missing.txt", "changed.txt", "ACABOU"}, Pending(form))
            Assert.Equal("Atualizar", form.ATUALIZAR_JOGO.Text)

            File.Delete(Path.Combine(folder, "update", "Instalador.log"))
            WithDialogs(Sub() form.PLAY_NOW.PerformClick())
            ' Without the "completed" log the installer comes back: Instalador.z01 to z13 plus
            ' Instalador.zip make 14 entries.
            Assert.Equal(14, Pending(form).Count(Function(p) p.StartsWith("Instalador.")))
            Assert.Equal("Baixar", form.ATUALIZAR_JOGO.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BytesAndProgressAreLabelled()
        Using form As New Form1()
            ' FormatBytes uses the current culture, so en-US fixes the decimal point.
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-US")
            ' 512 stays in bytes; 1536/1024 = 1.50 KB; 5 × 1048576 gives 5.00 MB; and 3 ×
            ' 1073741824 gives 3.00 GB, each with two decimals.
            Assert.Equal({"512 B", "1.50 KB", "5.00 MB", "3.00 GB"}, {512L, 1536L, 5L * 1048576, 3L * 1073741824}.Select(Function(b) CStr(Invoke(form, "FormatBytes", b))))
            ' Progress is written as "received / total", each side formatted on its own: 1536
            ' becomes 1.50 KB and 2097152 becomes 2.00 MB.
            Invoke(form, "UpdateProgress", 1536L, 2097152L)
            Assert.Equal("1.50 KB / 2.00 MB", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyHttpBannerLinksAreOpened()
        Dim client = NewClient()
        Using form = OpenLauncher()
            ' Each line holds an image address, optionally followed by "|" and a link: the first
            ' has an ftp link, the second has none, and the third has an https link.
            File.WriteAllLines(Path.Combine(client, "CLIENT_PT_BR", "update", "banners.inf"), {Base1 & "banner1.png|ftp://aurora.example/file", Base1 & "banner2.png", Base1 & "banner1.png|https://aurora.example/news"})
            Invoke(form, "LoadImagensBanners", "CLIENT_PT_BR")
            Dim nextArrow = form.Banners.Controls.OfType(Of Button)().Last()
            For Each shown In {0, 1}
                ' Clicking the banners with the ftp link and with no link must show nothing at
                ' all.
                WithDialogs(Sub() Raise(form.Banners, "OnClick"))
                Assert.Empty(Messages)
                nextArrow.PerformClick()
            Next
            ' The https link is handed to the shell, which can't open it here: the launcher reports that.
            WithDialogs(Sub() Raise(form.Banners, "OnClick"))
            Assert.StartsWith("Erro ao abrir o link", Assert.Single(Messages))
        End Using
    End Sub

    <Fact>
    Public Sub ServerAndListErrorsAreReported()
        Dim client = NewClient()
        Using form = OpenLauncher()
            ' Without the server's name list, PLAY_NOW can only report that it is missing.
            File.Delete(Path.Combine(client, "update", "update-server1.inf"))
            WithDialogs(Sub() form.PLAY_NOW.PerformClick())
            Assert.Equal({"Arquivo de atualização não encontrado."}, Messages)

            Messages.Clear()
            ' An unknown server gets its own message and leaves the download button disabled.
            Launcher.My.MySettings.Default.serverSelect = "CLIENT_XX"
            WithDialogs(Sub() form.PLAY_NOW.PerformClick())
            Assert.Equal({"Servidor Ainda Não Configurado"}, Messages)
            Assert.False(form.ATUALIZAR_JOGO.Enabled)

            Messages.Clear()
            ' An empty choice gives two messages, the first naming the problem and the last the
            ' same one an unknown server gets.
            Launcher.My.MySettings.Default.serverSelect = ""
            WithDialogs(Sub() form.PLAY_NOW.PerformClick())
            Assert.StartsWith("Nenhum servidor selecionado", Messages.First())
            Assert.Equal("Servidor Ainda Não Configurado", Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub DownloadAndPlayErrorsAreReported()
        Dim client = NewClient()
        Using form = OpenLauncher()
            form.sURLGITHUB.Text = Base1 & "missing/"
            WithDialogs(Sub() Invoke(form, "baixarFileVersion"))
            Assert.StartsWith("Erro ao baixar fileVersion.inf: ", Assert.Single(Messages))

            Messages.Clear()
            WithDialogs(Sub() Raise(form.ABRIR_JOGO, "OnClick"))
            ' The launcher joins "bin\client.exe" as one piece, so the path keeps its backslash
            ' here, and the test builds it the same way.
            Assert.Equal({"Arquivo não encontrado: " & Path.Combine(client, "CLIENT_PT_BR", "bin\client.exe")}, Messages)

            Messages.Clear()
            ' Label5 holding "1" is expected to turn the download click into this error message
            ' instead of a download.
            form.Label5.Text = "1"
            WithDialogs(Sub() Raise(form.ATUALIZAR_JOGO, "OnClick"))
            Assert.Equal({"ERROR: 717"}, Messages)
        End Using
    End Sub
End Class
