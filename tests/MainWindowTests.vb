''' <summary>
''' Drives Form1's main window after a full load: the banner carousel, the choice of server, the
''' language flags, the PLAY_NOW panel with its download list, dragging, minimising and closing, and
''' settings that survive a restart. Every test starts from NewClient and opens the form through
''' OpenLauncher, so the splash downloads have already run. Banners are told apart by the colour of
''' one pixel (Colour), and the lit dot is found by its white text (LitDot). Controls are clicked or
''' raised through Harness.Raise, as user input would.
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Each served banner is told apart by its pixel (1,1); the image must be a Bitmap, or the cast
    ''' throws.
    ''' </summary>
    Private Shared Function Colour(box As PictureBox) As Color
        Return CType(box.Image, Bitmap).GetPixel(1, 1)
    End Function

    Private Shared Function LitDot(form As Form1) As Integer
        ' Single throws unless exactly one dot is white, so every call also checks that just one
        ' dot is lit; its Tag holds the banner index.
        Return form.Banners.Controls.OfType(Of Label)().Single(Function(d) d.ForeColor = Color.White).Tag
    End Function

    <Fact>
    Public Sub BannerArrowsDotsAndTimerSelectBanners()
        NewClient()
        Using form = OpenLauncher()
            Dim first = Colour(form.Banners)
            ' The buttons come in Controls order, "◄" then "►" (see MainWindowLoadsToItsEnd), so
            ' arrows(0) goes back and arrows(1) goes forward.
            Dim arrows = form.Banners.Controls.OfType(Of Button)().ToList()
            arrows(1).PerformClick()
            Dim second = Colour(form.Banners)
            Assert.NotEqual(first, second)
            Assert.Equal(1, LitDot(form))
            arrows(0).PerformClick()
            Assert.Equal(first, Colour(form.Banners))
            Assert.Equal(0, LitDot(form))
            ' The last dot stands for the second banner (Tag 1), so clicking it shows that banner
            ' again.
            Raise(form.Banners.Controls.OfType(Of Label)().Last(), "OnClick")
            Assert.Equal(second, Colour(form.Banners))
            Assert.Equal(1, LitDot(form))
            ' The rotation starts from the second of the two banners, so the timer's next step
            ' wraps around to the first within 6 seconds.
            Assert.True(Pump(6000, Function() Colour(form.Banners) = first), "the timer did not rotate")
        End Using
    End Sub

    <Fact>
    Public Sub ServerChoiceSwitchesToTheEuServer()
        Dim client = NewClient()
        Using form = OpenLauncher()
            ' WithDialogs would collect any message box; an empty Messages list shows that the
            ' switch raised none.
            WithDialogs(Sub() Raise(form.SERVER2, "OnClick"))
            Assert.Empty(Messages)
            Assert.Equal(Base2, form.sURLGITHUB.Text)
            Assert.Equal("CLIENT_EU", Launcher.My.MySettings.Default.serverSelect)
            Assert.Equal("https://aurora-testserver.example/", Launcher.My.MySettings.Default.sURL)
            ' The EU version is read from the fileVersion.inf downloaded into CLIENT_EU, 27
            ' against PT-BR's 15.
            Assert.Equal("27", File.ReadAllText(Path.Combine(client, "CLIENT_EU", "update", "fileVersion.inf")).Trim())
            Assert.Equal("Versão: 27", form.VERSAO.Text)
            Assert.Equal("Região: Europe", form.labelRegiao.Text)
            ' The first panel's address is the EU sURL followed by launcher-web.php.
            Assert.Equal("https://aurora-testserver.example/launcher-web.php", form.Controls.OfType(Of Microsoft.Web.WebView2.WinForms.WebView2)().First().Source.AbsoluteUri)
            Assert.True(form.PanelMundo.Visible)
            Assert.Contains("data/eu-only.dat", form.ListBox1.Items.Cast(Of String)())
            Assert.Equal(Color.FromArgb(120, 0, 160), Colour(form.Banners))
        End Using
    End Sub

    <Fact>
    Public Sub LanguageFlagsRelabelAndAreSaved()
        NewClient()
        Using form = OpenLauncher()
            Raise(form.EN_BANDEIRA, "OnClick")
            Assert.Equal({"Play Now", "Website", "File Location", "Uninstall", "Play"}, {form.ABRIR_JOGO.Text, form.ABRIR_SITE.Text, form.ABRIR_LOCAL.Text, form.DESINSTALAR_JOGO.Text, form.PLAY_NOW.Text})
            Assert.Equal("Region: Brazil", form.labelRegiao.Text)
            ' Only the label's wording changes with the language: the PT-BR server still reports
            ' version 15.
            Assert.Equal("Version: 15", form.VERSAO.Text)
            Assert.Equal("EN", Launcher.My.MySettings.Default.clientLanguage)
            Raise(form.PT_BANDEIRA, "OnClick")
            Assert.Equal("Jogar", form.ABRIR_JOGO.Text)
            Assert.Equal("Versão: 15", form.VERSAO.Text)
            Assert.Equal("PT", Launcher.My.MySettings.Default.clientLanguage)
        End Using
    End Sub

    <Fact>
    Public Sub PlayNowOpensWorldsPanelAndCountsDownloads()
        NewClient()
        Using form = OpenLauncher()
            form.PLAY_NOW.PerformClick()
            Assert.True(form.PanelMundo.Visible)
            ' The panel widens step by step on the form's timer, so the test pumps until it
            ' reaches at least 240 pixels.
            Assert.True(Pump(2000, Function() form.PanelMundo.Width >= 240))
            ' The list holds world.dat, client.ini, Instalador.z13 down to z01, Instalador.zip and
            ' then ACABOU. That makes 2 + 13 + 1 = 16 files before ACABOU, which matches
            ' TOTAL_ATT_INICIAL, so the ACABOU marker is not counted.
            Dim expected = {"data/world.dat", "client.ini"}.Concat(Enumerable.Range(1, 13).Reverse().Select(Function(i) $"Instalador.z{i:00}")).Concat({"Instalador.zip", "ACABOU"})
            Assert.Equal(expected, form.ListBox1.Items.Cast(Of String)())
            Assert.Equal("16", form.TOTAL_ATT_INICIAL.Text)
            Assert.Equal("Baixar", form.ATUALIZAR_JOGO.Text)
            Assert.True(form.ATUALIZAR_JOGO.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WindowMinimisesDragsHidesPanelAndCloses()
        NewClient()
        Dim form = OpenLauncher()
        form.PLAY_NOW.PerformClick()
        ' The cursor is placed and events are pumped before the press, so the form sees a settled
        ' cursor position.
        Cursor.Position = New Point(300, 300)
        Pump(100)
        Dim before = form.Location
        ' Pressing on the form's body at (600, 50) also closes the world panel.
        Raise(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 600, 50, 0))
        Assert.False(form.PanelMundo.Visible)
        Cursor.Position = New Point(340, 320)
        Pump(100)
        Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 640, 70, 0))
        ' The cursor and the event both move by (40, 20), and the form must follow by that same
        ' offset.
        Assert.Equal(New Point(before.X + 40, before.Y + 20), form.Location)
        Raise(form.BOTAO_MINIMIZAR, "OnClick")
        ' With no window manager under Xvfb, X11 reports every window as normal: read what was asked.
        Assert.Equal(FormWindowState.Minimized, GetType(Form).GetField("window_state", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form))
        Raise(form.BOTAO_CLOSE, "OnClick")
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SettingsAreKeptAcrossARestart()
        NewClient()
        Using form = OpenLauncher()
            WithDialogs(Sub() Raise(form.SERVER2, "OnClick"))
            Raise(form.EN_BANDEIRA, "OnClick")
        End Using
        ' Reload rereads what the first form saved. The bases and the splash are then reset as
        ' NewClient does, so that the second form loads afresh against this server.
        Launcher.My.MySettings.Default.Reload()
        Launcher.My.MySettings.Default("sURLGITHUB1") = Base1
        Launcher.My.MySettings.Default("sURLGITHUB2") = Base2
        Launcher.My.MyProject.Forms.FrmSplash = Nothing
        Using form = OpenLauncher()
            ' The server, language and panel address chosen in the first form must all come back
            ' from the saved settings.
            Assert.Equal(Base2, form.sURLGITHUB.Text)
            Assert.Equal("Region: Europe", form.labelRegiao.Text)
            Assert.Equal("Version: 27", form.VERSAO.Text)
            Assert.Equal("https://aurora-testserver.example/launcher-web.php", form.Controls.OfType(Of Microsoft.Web.WebView2.WinForms.WebView2)().First().Source.AbsoluteUri)
        End Using
    End Sub
End Class
