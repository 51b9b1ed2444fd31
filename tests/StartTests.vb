Imports System.Diagnostics
Imports System.Text.RegularExpressions

''' <summary>
''' Runs the whole program as its own Mono process, loads the main window in this process, and shows
''' the splash and logo forms directly.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ProgramStartsThroughSplashesIntoMainWindow()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Launcher.exe")
        Dim config = exe & ".config"
        File.WriteAllText(config, Regex.Replace(File.ReadAllText(config), "<value>[^<]*(PRD|DEV)/[^<]*</value>", Function(m) $"<value>http://127.0.0.1:{Port}/{m.Groups(1).Value}/</value>"))
        Dim data = Path.Combine(Path.GetTempPath(), "launcher-tests", Guid.NewGuid().ToString("N"))
        Dim client = Path.Combine(data, "AURORA")
        Dim start As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        ' Fresh XDG folders give the child process its own LocalApplicationData and user settings.
        start.EnvironmentVariables("XDG_DATA_HOME") = data
        start.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(data, "config")
        Using launcher = Process.Start(start)
            Try
                Dim banners = Path.Combine(client, "CLIENT_EU", "update", "banners.inf")
                Dim deadline = DateTime.Now.AddSeconds(60)
                ' Polls every 200 ms, stopping early if the launcher exits or the 60 seconds run
                ' out.
                Do Until File.Exists(banners) OrElse launcher.HasExited OrElse DateTime.Now > deadline
                    Threading.Thread.Sleep(200)
                Loop
                Assert.True(File.Exists(banners), "Form1_Load did not reach the banners")
                ' Files that the splash fetches into the shared update folder, for both servers.
                For Each name In {"update-server1.inf", "update-server1c.inf", "update-server2.inf", "update-server2c.inf", "server1.png", "server2.png", "server1-s.png", "server2-s.png", "logo.png"}
                    Assert.True(File.Exists(Path.Combine(client, "update", name)), name)
                Next
                Assert.True(File.Exists(Path.Combine(client, "WebView2Loader.dll")))
                Assert.Equal("15", File.ReadAllText(Path.Combine(client, "CLIENT_PT_BR", "update", "fileVersion.inf")).Trim())
            Finally
                ' The launcher keeps its window open, so it is killed here whether or not the
                ' asserts passed.
                If Not launcher.HasExited Then launcher.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowLoadsToItsEnd()
        NewClient()
        Using form = OpenLauncher()
            Assert.Empty(Messages)
            Assert.Equal(New Size(58, 51), form.SERVER1.Image.Size)
            Assert.Equal(New Size(84, 51), form.LOGO_PRINCIPAL.Image.Size)
            Assert.NotEqual(CType(form.SERVER1.Image, Bitmap).GetPixel(1, 1), CType(form.SERVER2.Image, Bitmap).GetPixel(1, 1))
            Assert.Equal(Base1, form.sURLGITHUB.Text)
            Assert.Equal("Versão: 15", form.VERSAO.Text)
            ' Two arrows and then one dot per banner, so two banners were loaded.
            Assert.Equal({"◄", "►", "●", "●"}, form.Banners.Controls.Cast(Of Control).Select(Function(c) c.Text))
            Assert.NotNull(form.Banners.Image)
            Dim panels = form.Controls.OfType(Of Microsoft.Web.WebView2.WinForms.WebView2)().ToList()
            Assert.Equal({New Point(10, 394), New Point(417, 394)}, panels.Select(Function(p) p.Location))
            ' With the settings at their defaults, both panels show the default addresses.
            Assert.Equal({"https://zensafen.example/launcher-web.php", "https://zensafen.example/launcher-web2.php"}, panels.Select(Function(p) p.Source.AbsoluteUri))
            Assert.Equal(FlatStyle.Flat, form.ABRIR_JOGO.FlatStyle)
        End Using
    End Sub

    <Fact>
    Public Sub SplashScreenClickSizesBoxToImage()
        Using splash As New SplashScreen1()
            splash.Show()
            ' A click switches the picture to AutoSize, so the box takes the image's own size.
            Raise(splash.PictureBox1, "OnClick")
            Assert.Equal(PictureBoxSizeMode.AutoSize, splash.PictureBox1.SizeMode)
            Assert.Equal(Color.Transparent, splash.PictureBox1.BackColor)
            Assert.Equal(splash.PictureBox1.Image.Size, splash.PictureBox1.Size)
        End Using
    End Sub

    <Fact>
    Public Sub LogoShowsTitleVersionAndCopyright()
        Using logo As New Logo_GAME(), splash As New SplashScreen2()
            logo.Show()
            splash.Show()
            Assert.Equal("Launcher", logo.ApplicationTitle.Text)
            Assert.Equal("Versão 1.05", logo.Version.Text)
            Assert.Equal("Copyright © Aurora", logo.Copyright.Text)
            Assert.True(splash.Visible)
        End Using
    End Sub
End Class
