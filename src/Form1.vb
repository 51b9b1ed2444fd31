Imports System.IO
Imports System.Net
Imports System.IO.Compression ' Para extrair arquivos .zip
Imports System.Security.Cryptography ' Para calcular o MD5 dos arquivos do client
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core
''' <summary>
''' Form1 is the launcher window. It picks one of two servers, queues the client files that are
''' missing or whose hash differs, downloads them one at a time through wb, and extracts the
''' installer archive. It also runs the banner slideshow and the two embedded web views. Hidden
''' labels carry state between handlers: Label5 is 0 when idle and 1 while a download chain runs,
''' Label3 holds the pending count, Label4 picks the button images, and TOTAL_ATT_INICIAL and
''' TOTAL_BAIXADO feed the percentage shown on ATUALIZAR_JOGO.
''' </summary>
Public Class Form1
    Dim TripleDes As New TripleDESCryptoServiceProvider
    ''' <summary>
    ''' PLAY_NOW and the server buttons set this to True when they start the slide-in of PanelMundo.
    ''' TimerSlide_Tick clears it once the panel reaches full width, and the tick does nothing while
    ''' it is False.
    ''' </summary>
    Dim expanding As Boolean = False

    'Windows API functions to change progress bars color
    Public Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Private Shared Sub ChangeProgBarColor(ByVal ProgressBar_Name As ProgressBar, ByVal ProgressBar_Color As ProgressBarColor)
        SendMessage(ProgressBar_Name.Handle, &H410, ProgressBar_Color, 0) '&H410 is 0x0410
    End Sub

    ''' <summary>
    ''' Every queued download runs on this client. The next download is started only from the
    ''' completion handler, so the chain keeps a single download in flight. WebClient needs this
    ''' because it rejects a new async call while it is still busy.
    ''' </summary>
    Dim WithEvents wb As New WebClient
    Dim WithEvents fileUpdateATT As New WebClient
    Dim WithEvents fileUpdateATT2 As New WebClient

    Dim _arquivos As String
    Dim _vsrfverif As String

    Dim int As Integer = 0
    Dim resp As Integer
    Dim Updater As Integer
    Dim CheckInstall As Integer
    Dim cap As String
    Dim strUpdater As String
    Dim DadosReceive As String

    Dim current1 As Long
    Dim total1 As Long

    Dim NumberPrimary As String

    Dim webViewNoticias As New WebView2
    Dim webViewVideo As New WebView2
    Dim backgroundPic As New PictureBox

    Dim webViewBanner As New WebView2
    Dim webViewMarket As New WebView2
    Private podeAtualizar As Boolean = False

    Private contadorUpdates As Integer
    ''' <summary>
    ''' These are the site base URLs for the two servers. Selecting a server copies one of them into
    ''' My.Settings.sURL, which the site, social and link buttons then build their addresses from.
    ''' </summary>
    Dim sURLMain As String = "https://aurora.example/"
    Dim sURLMain2 As String = "https://aurora-testserver.example/"

    ''' <summary>
    ''' These are the file-host base URLs per server, read once from settings. The selected one is
    ''' copied into sURLGITHUB.Text, and banners.inf, fileVersion.inf, client files and installer
    ''' parts are all fetched relative to these.
    ''' </summary>
    Dim sURLGITHUB1 As String = My.Settings.sURLGITHUB1
    Dim sURLGITHUB2 As String = My.Settings.sURLGITHUB2

    Dim nomeDiretorio As String = "AURORA"
    Dim ExeNAME = ""

    Private listaBanners As New List(Of BannerInfo)
    ''' <summary>
    ''' indiceAtual points at the banner to show next, not the one on screen. The banner on screen
    ''' is indiceAtual - 1, wrapping to the last index when indiceAtual is 0. Every banner method
    ''' relies on this convention.
    ''' </summary>
    Private indiceAtual As Integer = 0

    Public Property ImagemPath As String


    Public Property Link As String

    ''' <summary>
    ''' These hold the full-colour versions of the flag and server images, captured in Form1_Load
    ''' before any greying or lightening. Switching language or server restores from these, so the
    ''' effects never stack on the active choice.
    ''' </summary>
    Private imagemColoridaEN As Image
    Private imagemColoridaPT As Image
    Private imagemColoridaServer1 As Image
    Private imagemColoridaServer2 As Image
    Private appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    ''' <summary>
    ''' diretorioClient is the shared root (LocalApplicationData\AURORA), which holds the logos,
    ''' server pictures, 7z tools, WebView2Loader.dll and web view data. GetDiretorioClient adds the
    ''' selected server's folder below it for the game files.
    ''' </summary>
    Private diretorioClient As String = Path.Combine(appDataPath, nomeDiretorio)
    ''' <summary>
    ''' This builds the per-server client folder from My.Settings.serverSelect, for example
    ''' AURORA\CLIENT_EU under LocalApplicationData. With no server selected it shows an error box
    ''' and throws. Callers inside a Try, such as VerificarArquivoLogCompleto, turn that into a
    ''' plain failure result.
    ''' </summary>
    Private Function GetDiretorioClient() As String
        Dim nomeServidor As String = My.Settings.serverSelect
        If String.IsNullOrEmpty(nomeServidor) Then
            MessageBox.Show("Nenhum servidor selecionado. Configure 'serverSelect' nas configurações do launcher.", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw New ArgumentNullException("serverSelect", "O nome do servidor não pode ser nulo.")
        End If

        Dim pathAtual As String = Path.Combine(appDataPath, nomeDiretorio, nomeServidor)
        Return pathAtual
    End Function
    ''' <summary>
    ''' The whole file is read into memory, hashed with MD5, and returned as Base64 rather than hex.
    ''' The manifest hashes compared against it in ContaArquivosDownload must therefore be in that
    ''' same Base64 form.
    ''' </summary>
    Private Function getFileMd5(filePath As String) As String
        Dim contentFile() As Byte = File.ReadAllBytes(filePath)
        Dim md5 = New MD5CryptoServiceProvider()
        Dim md5Content() As Byte
        md5Content = md5.ComputeHash(contentFile)
        Return Convert.ToBase64String(md5Content)
    End Function
    ''' <summary>
    ''' Only the shared root is created here, not the per-server folder. Any failure is swallowed,
    ''' so later file operations are where a missing folder would surface.
    ''' </summary>
    Private Sub VerificarECriarDiretorio()
        If Not System.IO.Directory.Exists(diretorioClient) Then
            Try
                System.IO.Directory.CreateDirectory(diretorioClient)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private mv As MoveForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A click anywhere on the form outside PanelMundo closes the world panel. A left press also
    ''' stores the offset between the form's top-left corner and the cursor for dragging in
    ''' Form1_MouseMove. It re-enables the server buttons that PLAY_NOW and the server clicks
    ''' disable.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If PanelMundo.Visible Then
            If Not PanelMundo.Bounds.Contains(e.Location) Then
                PanelMundo.Visible = False
            End If
        End If
        If (e.Button = MouseButtons.Left) Then
            mv.X = Me.Left - MousePosition.X
            mv.Y = Me.Top - MousePosition.Y
            SERVER1.Enabled = True
            SERVER2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' While the left button is held, the stored offset is added back to the cursor position, so
    ''' the window moves with the cursor and keeps the grab point under the cursor.
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If (e.Button = MouseButtons.Left) Then
            Me.Left = mv.X + MousePosition.X
            Me.Top = mv.Y + MousePosition.Y
        End If
    End Sub

    ''' <summary>
    ''' Installation state is persisted as small marker files, update\&lt;name&gt;.log under the
    ''' server folder. Extraction writes "completed" into them, and this check accepts that text
    ''' regardless of surrounding whitespace or case. A missing file, any other content, or any
    ''' exception (including no server selected) counts as not completed.
    ''' </summary>
    Private Function VerificarArquivoLogCompleto(nomeArquivo As String) As Boolean
        Try
            Dim logPath As String = Path.Combine(Path.Combine(GetDiretorioClient() & "/", "update"), nomeArquivo & ".log")
            If File.Exists(logPath) AndAlso File.ReadAllText(logPath).Trim().ToLower() = "completed" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    '''''''''''''''''''''''BANNERS E BARRAS DE NAVEGAÇÃO CRIADOR'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Function ConverterParaPretoEBranco(ByVal imagemOriginal As Image) As Image
        ' Each output channel is set to 0.3R + 0.59G + 0.11B while alpha passes through. For
        ' example, pure red (255,0,0) becomes grey (76,76,76). Running it again on an already grey
        ' image leaves it grey, so repeated language switches are harmless.
        Dim novaImagem As New Bitmap(imagemOriginal.Width, imagemOriginal.Height)
        Using g As Graphics = Graphics.FromImage(novaImagem)
            Dim matrizCores As New Imaging.ColorMatrix(New Single()() _
                      { _
                                   New Single() {0.3F, 0.3F, 0.3F, 0, 0}, _
                                   New Single() {0.59F, 0.59F, 0.59F, 0, 0}, _
                                   New Single() {0.11F, 0.11F, 0.11F, 0, 0}, _
                                   New Single() {0, 0, 0, 1, 0}, _
                                   New Single() {0, 0, 0, 0, 1} _
                      })
            Dim atributos As New Imaging.ImageAttributes()
            atributos.SetColorMatrix(matrizCores)
            g.DrawImage(imagemOriginal, New Rectangle(0, 0, imagemOriginal.Width, imagemOriginal.Height), _
                            0, 0, imagemOriginal.Width, imagemOriginal.Height, _
                            GraphicsUnit.Pixel, atributos)
        End Using
        Return novaImagem
    End Function

    ''' <summary>
    ''' The fifth matrix row adds brilho, on a 0-to-1 scale, to red, green and blue. With the
    ''' default 0.2, a pixel at (100,100,100) becomes about (151,151,151), and channels saturate at
    ''' 255. Each call lightens further, which is why the server clicks apply it only when the
    ''' selection changes.
    ''' </summary>
    Private Function ClarearImagem(ByVal imagemOriginal As Image, Optional ByVal brilho As Single = 0.2F) As Image
        Dim novaImagem As New Bitmap(imagemOriginal.Width, imagemOriginal.Height)
        Using g As Graphics = Graphics.FromImage(novaImagem)
            ' Definir a matriz de cores para ajustar o brilho
            Dim matrizCores As New Imaging.ColorMatrix(New Single()() _
                    { _
                        New Single() {1, 0, 0, 0, 0}, _
                        New Single() {0, 1, 0, 0, 0}, _
                        New Single() {0, 0, 1, 0, 0}, _
                        New Single() {0, 0, 0, 1, 0}, _
                        New Single() {brilho, brilho, brilho, 0, 1} _
                    })
            Dim atributos As New Imaging.ImageAttributes()
            atributos.SetColorMatrix(matrizCores)
            g.DrawImage(imagemOriginal, New Rectangle(0, 0, imagemOriginal.Width, imagemOriginal.Height), _
                            0, 0, imagemOriginal.Width, imagemOriginal.Height, _
                            GraphicsUnit.Pixel, atributos)
        End Using
        Return novaImagem
    End Function
    ''' <summary>
    ''' Each instance holds one line of banners.inf. ImagemPath is either an http(s) URL or a path
    ''' relative to the shared root, and Link is the optional address opened when the banner is
    ''' clicked.
    ''' </summary>
    Public Class BannerInfo
        Public Property ImagemPath As String
        Public Property Link As String
    End Class

    Public NotInheritable Class Simple3Des
    End Class

    ''' <summary>
    ''' On any failure the message names only the file, and the previous local copy, if there was
    ''' one, is left untouched.
    ''' </summary>
    Private Sub BaixarArquivo(caminhoLocal As String, url As String)
        Try
            Dim caminhoNovo As String = caminhoLocal & ".novo" ' a cópia atual só é trocada depois de um download que deu certo
            If File.Exists(caminhoNovo) Then
                File.Delete(caminhoNovo)
            End If
            My.Computer.Network.DownloadFile(url, caminhoNovo)
            ' File.Move refuses an existing destination, so the old copy is removed first.
            ' File.Delete on a path that does not exist does not throw, which covers the first
            ' run.
            File.Delete(caminhoLocal)
            File.Move(caminhoNovo, caminhoLocal)
        Catch ex As Exception
            MessageBox.Show("Erro ao baixar " & Path.GetFileName(caminhoLocal) & ": " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' This fetches both servers' banners.inf regardless of which server is selected, so switching
    ''' servers later can load banners without another download. The files land under each server's
    ''' update folder in the shared root.
    ''' </summary>
    Public Sub baixarBanner()
        ' The tick count changes on every call, so each request URL is distinct and no earlier
        ' cached response matches it.
        Dim timestamp As String = "?v=" & DateTime.Now.Ticks.ToString()

        Try
            ' Baixar banners.inf do servidor 1
            Dim caminhoBannersServer1 As String = Path.Combine(diretorioClient, "CLIENT_PT_BR/update/banners.inf")
            Dim urlBannersServer1 As String = sURLGITHUB1 & "banners.inf" & timestamp ' URL do arquivo no GitHub
            BaixarArquivo(caminhoBannersServer1, urlBannersServer1)

            ' Baixar banners.inf do servidor 2
            Dim caminhoBannersServer2 As String = Path.Combine(diretorioClient, "CLIENT_EU/update/banners.inf")
            Dim urlBannersServer2 As String = sURLGITHUB2 & "banners.inf" & timestamp ' URL do arquivo no GitHub
            BaixarArquivo(caminhoBannersServer2, urlBannersServer2)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The URL comes from sURLGITHUB.Text, so that control must already hold the selected server's
    ''' base. The local path comes from serverSelect. Form1_Load and the server clicks set both
    ''' before calling this, and checkVersion reads the result right after.
    ''' </summary>
    Public Sub baixarFileVersion()
        Dim timestamp As String = "?v=" & DateTime.Now.Ticks.ToString()

        Try
            ' Baixar fileVersion.inf
            Dim caminhoFileVersion As String = Path.Combine(GetDiretorioClient(), "update/fileVersion.inf")
            Dim urlFileVersion As String = sURLGITHUB.Text & "fileVersion.inf" & timestamp ' URL do arquivo no GitHub
            BaixarArquivo(caminhoFileVersion, urlFileVersion)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' A failed download or undecodable data throws out of this function. Every caller wraps it in
    ''' a Try and shows the error instead.
    ''' </summary>
    Private Function CarregarImagemDeUrl(ByVal url As String) As Image
        Using client As New WebClient()
            Dim imagemData As Byte() = client.DownloadData(url)
            Dim ms As New MemoryStream(imagemData) ' a imagem usa o stream enquanto existir
            Return Image.FromStream(ms)
        End Using
    End Function

    ' Cria as bolinhas de navegação
    Private Sub CriarBolinhas()
        ' Dots are 14 pixels wide on a 20-pixel pitch, centred horizontally and placed 30 pixels
        ' above the bottom of Banners. For example, with 5 banners and an 800-pixel-wide box, the
        ' row starts at (800 - 100) \ 2 = 350. Each dot's Tag stores its banner index, which
        ' AtualizarBolinhas and bolinha_Click read back.
        Dim totalBannersWidth As Integer = listaBanners.Count * 20
        Dim startX As Integer = (Banners.Width - totalBannersWidth) \ 2
        Dim startY As Integer = Banners.Height - 30 ' Ajuste conforme necessário

        For i As Integer = 0 To listaBanners.Count - 1
            Dim bolinha As New Label()
            bolinha.Width = 14
            bolinha.Height = 14
            bolinha.Text = "●"
            bolinha.Font = New Font("Arial", 10)
            bolinha.TextAlign = ContentAlignment.MiddleCenter
            bolinha.Left = startX + i * 20
            bolinha.Top = startY
            bolinha.ForeColor = If(i = indiceAtual, Color.White, Color.Gray)
            bolinha.Cursor = Cursors.Hand
            bolinha.Tag = i ' Armazena o índice do banner na tag para referência

            ' Adicionar manipulador de clique
            AddHandler bolinha.Click, AddressOf bolinha_Click

            Banners.Controls.Add(bolinha)
        Next
    End Sub

    ' Manipulador de clique para navegação via bolinhas
    Private Sub bolinha_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim bolinha As Label = CType(sender, Label)
        ' Setting the index and running one tick shows the chosen banner immediately and advances
        ' indiceAtual past it, matching what the timer would leave behind.
        indiceAtual = CInt(bolinha.Tag)
        TimerBanner_Tick(Nothing, Nothing)
    End Sub

    ' Cria as setas de navegação
    Private Sub CriarSetas()
        ' Seta para esquerda
        Dim btnAnterior As New Button()
        btnAnterior.Text = "◄"
        btnAnterior.Width = 40
        btnAnterior.Height = Banners.Height
        btnAnterior.Left = 0
        btnAnterior.Top = 0
        btnAnterior.BackColor = Color.FromArgb(50, Color.Black)
        btnAnterior.ForeColor = Color.White
        btnAnterior.Font = New Font("Arial", 30, FontStyle.Bold) ' Seta aumentada
        btnAnterior.FlatStyle = FlatStyle.Flat
        btnAnterior.FlatAppearance.BorderSize = 0
        btnAnterior.FlatAppearance.MouseDownBackColor = Color.Transparent
        btnAnterior.FlatAppearance.MouseOverBackColor = Color.Transparent
        Banners.Controls.Add(btnAnterior)

        ' Seta para direita
        Dim btnProximo As New Button()
        btnProximo.Text = "►"
        btnProximo.Width = 40
        btnProximo.Height = Banners.Height
        btnProximo.Left = Banners.Width - btnProximo.Width
        btnProximo.Top = 0
        btnProximo.BackColor = Color.FromArgb(50, Color.Black)
        btnProximo.ForeColor = Color.White
        btnProximo.Font = New Font("Arial", 30, FontStyle.Bold) ' Seta aumentada
        btnProximo.FlatStyle = FlatStyle.Flat
        btnProximo.FlatAppearance.BorderSize = 0
        btnProximo.FlatAppearance.MouseDownBackColor = Color.Transparent
        btnProximo.FlatAppearance.MouseOverBackColor = Color.Transparent
        Banners.Controls.Add(btnProximo)

        ' Adicionar manipuladores de clique
        AddHandler btnAnterior.Click, AddressOf btnAnterior_Click
        AddHandler btnProximo.Click, AddressOf btnProximo_Click
    End Sub


    ''' <summary>
    ''' DownloadConcluido is attached only here, so without this call a finished download would
    ''' never start the next one. Form1_Load calls it once, and calling it again would run each
    ''' handler more than once per event.
    ''' </summary>
    Private Sub AtivaEventos()
        ' Adiciona o manipulador de evento para download
        AddHandler wb.DownloadProgressChanged, AddressOf wb_DownloadProgressChanged
        AddHandler wb.DownloadFileCompleted, AddressOf DownloadConcluido
    End Sub
    ''' <summary>
    ''' This writes the received and total sizes into Label1 in human-readable units, for example
    ''' "1.50 MB / 10.00 MB".
    ''' </summary>
    Private Sub UpdateProgress(ByVal bytesReceived As Long, ByVal totalBytesToReceive As Long)
        ' Atualizações na interface do usuário podem ser feitas aqui
        ' e podem acessar seguramente controles da UI
        Dim formattedReceived As String = FormatBytes(bytesReceived)
        Dim formattedTotal As String = FormatBytes(totalBytesToReceive)
        Label1.Text = formattedReceived & " / " & formattedTotal
    End Sub

    ''' <summary>
    ''' The value is divided by 1024 at each threshold and shown with two decimals. For example,
    ''' 1536 bytes gives 1.50 KB, 1048576 gives 1.00 MB, and anything under 1024 is shown as whole
    ''' bytes, such as "512 B".
    ''' </summary>
    Private Function FormatBytes(ByVal bytes As Long) As String
        If bytes >= 1073741824 Then ' 1024 * 1024 * 1024
            Return FormatNumber(bytes / 1024 / 1024 / 1024, 2) & " GB"
        ElseIf bytes >= 1048576 Then ' 1024 * 1024
            Return FormatNumber(bytes / 1024 / 1024, 2) & " MB"
        ElseIf bytes >= 1024 Then ' 1024
            Return FormatNumber(bytes / 1024, 2) & " KB"
        Else
            Return bytes & " B"
        End If
    End Function
    ''' <summary>
    ''' Maximum is set from the server's reported size whenever it is known and differs. The
    ''' received count is clamped into range, because ProgressBar.Value throws outside
    ''' Minimum..Maximum, for instance when the total is unknown and reported as -1.
    ''' </summary>
    Private Sub wb_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles wb.DownloadProgressChanged
        ' Definir o intervalo do ProgressBar apenas uma vez no início do download
        If ProgressBar1.Minimum <> 0 Then
            ProgressBar1.Minimum = 0
        End If

        ' Verifique se o TotalBytesToReceive é válido e define o Max apenas uma vez
        If e.TotalBytesToReceive > 0 AndAlso e.TotalBytesToReceive <> ProgressBar1.Maximum Then
            ProgressBar1.Maximum = CInt(e.TotalBytesToReceive)
        End If

        ' Certifique-se de que o valor atual seja dentro dos limites
        Dim newValue As Long = e.BytesReceived
        If newValue < ProgressBar1.Minimum Then
            newValue = ProgressBar1.Minimum
        ElseIf newValue > ProgressBar1.Maximum Then
            newValue = ProgressBar1.Maximum
        End If

        ' Atualiza o valor do ProgressBar
        ProgressBar1.Value = CInt(newValue)

        ' Atualiza o texto do Label
        UpdateProgress(e.BytesReceived, e.TotalBytesToReceive)
    End Sub
    ''' <summary>
    ''' Two manifest files sit side by side in the shared update folder: the first lists relative
    ''' file names, and the second lists "name -- hash" lines. Each listed file that is missing from
    ''' the server folder, or whose Base64 MD5 differs, is put at the front of ListBox1, and the
    ''' count is added to Label3. An unknown server disables the update button and adds nothing.
    ''' </summary>
    Private Sub ContaArquivosDownload(Tipo As String)
        Dim arquivoUpdateInfo As String = ""
        Dim arquivoUpdateCInfo As String = ""

        ' Define os arquivos de update com base no tipo de cliente
        If Tipo = "CLIENT_PT_BR" Then
            arquivoUpdateInfo = "update-server1.inf"
            arquivoUpdateCInfo = "update-server1c.inf"
            ATUALIZAR_JOGO.Enabled = True
        ElseIf Tipo = "CLIENT_EU" Then
            arquivoUpdateInfo = "update-server2.inf"
            arquivoUpdateCInfo = "update-server2c.inf"
            ATUALIZAR_JOGO.Enabled = True
        Else
            MsgBox("Servidor Ainda Não Configurado")
            ATUALIZAR_JOGO.Enabled = False
            Exit Sub
        End If

        ' Caminhos completos dos arquivos a serem lidos
        Dim diretorioTotalOrigem As String = Path.Combine(diretorioClient, "update", arquivoUpdateInfo)
        Dim diretorioTotalDestino As String = Path.Combine(diretorioClient, "update", arquivoUpdateCInfo)

        ' Verifica se os arquivos existem antes de tentar lê-los
        If Not File.Exists(diretorioTotalOrigem) OrElse Not File.Exists(diretorioTotalDestino) Then
            MsgBox("Arquivo de atualização não encontrado.")
            Exit Sub
        End If

        ' Ler linhas dos arquivos de atualização
        Dim linhas1 As String() = File.ReadAllLines(diretorioTotalOrigem)
        Dim linhas2 As String() = File.ReadAllLines(diretorioTotalDestino)
        Dim indexLinhas1 As Integer = 0
        Dim counterNaoExistente As Integer = 0

        ' Varre cada linha do segundo arquivo de atualização
        For Each line In linhas2
            If indexLinhas1 >= linhas1.Length Then
                Exit For ' Sai do loop se não houver mais linhas para processar no primeiro arquivo
            End If

            Dim lineFileName1 As String = linhas1(indexLinhas1).Trim()
            If String.IsNullOrWhiteSpace(lineFileName1) Then
                indexLinhas1 += 1
                Continue For ' Pula linhas vazias ou apenas com espaços em branco
            End If

            ' Busca pelo nome do arquivo na linha atual do segundo arquivo de atualização
            If line.StartsWith(lineFileName1) Then
                ' The hash starts at the first "--", and a "--" at position 0 is ignored. For a
                ' line "bin/client.exe -- AbC+/9==", the text after the marker is trimmed to
                ' "AbC+/9==".
                Dim posicaoMd5 As Integer = line.IndexOf("--")
                If posicaoMd5 > 0 Then
                    ' Extrai o MD5 encontrado no segundo arquivo
                    Dim md5File2 = line.Substring(posicaoMd5).Replace("--", "").Trim()

                    ' Remove espaços em branco e traços indesejados dos caminhos e hashes
                    Dim nameFileFull1 = lineFileName1.Replace(" ", "")
                    ' Spaces are stripped from the name and spaces and hyphens from the hash so
                    ' formatting differences in the manifest do not cause false mismatches. Base64
                    ' itself contains no hyphens, so nothing meaningful is lost.
                    Dim md5FileFull2 = md5File2.Replace("-", "").Replace(" ", "")

                    ' Constrói o caminho completo para o primeiro arquivo
                    Dim diretorioTotalMD5 As String = Path.Combine(GetDiretorioClient(), nameFileFull1)

                    ' Verifica se o arquivo realmente existe
                    If Not File.Exists(diretorioTotalMD5) Then
                        ' Se o arquivo não existir, incrementa o contador e adiciona à listbox
                        counterNaoExistente += 1
                        ListBox1.Items.Insert(0, nameFileFull1)
                    Else
                        ' Se o arquivo existir, verifica o MD5 para determinar se deve atualizar
                        If getFileMd5(diretorioTotalMD5) <> md5FileFull2 Then
                            counterNaoExistente += 1
                            ListBox1.Items.Insert(0, nameFileFull1)
                            MsgBox(lineFileName1 & " Não funciona")
                        End If
                    End If
                End If
            End If

            indexLinhas1 += 1
        Next
        ' Label3 may already hold the installer count from CheckInstalador. VB's + between the
        ' label's numeric text and an Integer adds them, so "14" plus 3 gives 17.
        Label3.Text += counterNaoExistente
    End Sub


    ''' <summary>
    ''' The file is saved under the per-server folder at its manifest-relative path, and its parent
    ''' folders are created first. The call returns as soon as the async download has started, and
    ''' DownloadConcluido handles the result.
    ''' </summary>
    Private Sub DownloadFileUpdate(ByVal Arquivo As String)
        Dim localFilePath As String = Path.Combine(GetDiretorioClient(), Arquivo)
        Dim directoryPath As String = Path.GetDirectoryName(localFilePath)
        Dim downloadUrl As String
        ' Verifica se o diretório existe, caso contrário, cria-o
        If Not Directory.Exists(directoryPath) Then Directory.CreateDirectory(directoryPath)
        Try
            ' Verifica se entre as condições para download

            If Arquivo.Contains("Instalador") Then

                downloadUrl = sURLGITHUB.Text & Arquivo
            Else

                downloadUrl = sURLGITHUB.Text & "Client/" & Arquivo
            End If

            ' Inicia o download assíncrono do arquivo
            wb.DownloadFileAsync(New Uri(downloadUrl), localFilePath)
        Catch ex As Exception
        End Try
    End Sub

    ' Evento chamado quando o download é concluído
    Private Sub DownloadConcluido(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' ListBox1 works as a queue whose head is index 0, which AtualizarArquivos selected before
        ' starting this download. Removing the selected item therefore removes the file that just
        ' finished. The chain then continues with whatever is now at the head.
        Dim baixadoArquivo = ListBox1.SelectedItem.ToString()
        ListBox1.Items.Remove(baixadoArquivo)

        If e.Error IsNot Nothing Then
            ' Um download que falhou não conta como baixado; as partes do instalador que faltarem o 7-Zip acusa
            File.Delete(Path.Combine(GetDiretorioClient(), baixadoArquivo))
            If Not baixadoArquivo.Contains("Instalador") Then MessageBox.Show("Erro ao baixar " & baixadoArquivo & ": " & e.Error.Message)
        End If

        ' Verifica se o arquivo baixado é um .zip para iniciar a extração
        If baixadoArquivo.EndsWith(".zip", StringComparison.OrdinalIgnoreCase) Then
            If My.Settings.clientLanguage = "PT" Then
                ATUALIZAR_JOGO.Text = "Extraindo..."
            Else
                ATUALIZAR_JOGO.Text = "Extracting..."
            End If

            ' Extraction runs synchronously inside this handler, so the next download starts only
            ' after the archive has been unpacked.
            ExtrairArquivoZIP(baixadoArquivo)
        End If
        ' This restarts the cycle. When the head of the list is the "ACABOU" sentinel,
        ' AtualizarArquivos switches the form to its finished state instead of downloading.
        AtualizarArquivos(Label5.Text)
    End Sub

    ''' <summary>
    ''' Instalador.zip is a multi-part archive, so it goes to 7z.exe, which can read the .zNN parts,
    ''' and it is unpacked into the server folder itself. Any other .zip is opened with ZipFile into
    ''' a folder named after it, and afterwards the archive is deleted and update\&lt;name&gt;.log
    ''' is set to "completed".
    ''' </summary>
    Private Sub ExtrairArquivoZIP(ByVal arquivoZip As String)

        If (arquivoZip = "Instalador.zip") Then
            ExtrairImageZip("Instalador.zip", "")
        Else
            Try
                Dim zipPath As String = System.IO.Path.Combine(GetDiretorioClient(), arquivoZip)
                If Not File.Exists(zipPath) Then
                    MessageBox.Show("O arquivo ZIP não foi encontrado: " & zipPath)
                    Return
                End If

                Dim extractPath As String = System.IO.Path.Combine(GetDiretorioClient(), System.IO.Path.GetFileNameWithoutExtension(arquivoZip))
                ' ExtractToDirectory fails on a file that already exists. Clearing every file in
                ' the target tree first lets a repeated update overwrite an earlier extraction.
                If Directory.Exists(extractPath) Then
                    ' Apaga todos os arquivos da pasta se ela já existir
                    Dim diretorioFiles As String() = System.IO.Directory.GetFiles(extractPath, "*", SearchOption.AllDirectories)
                    For Each arquivo As String In diretorioFiles
                        File.Delete(arquivo)
                    Next
                Else
                    ' Cria um novo diretório se não existir
                    Directory.CreateDirectory(extractPath)
                End If

                ' Extrai os arquivos para o diretório
                Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
                    ZipFileExtensions.ExtractToDirectory(zipArchive, extractPath)

                End Using

                ' Remove o arquivo ZIP original
                System.IO.File.Delete(zipPath)
                System.IO.File.WriteAllText(System.IO.Path.Combine(GetDiretorioClient() &
"/", "update", System.IO.Path.GetFileNameWithoutExtension(arquivoZip) & ".log"),
"completed")

            Catch ex As Exception
                MessageBox.Show("Erro ao extrair " & arquivoZip & ": " & ex.Message)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' The client is expected at bin\client.exe under the selected server's folder. The launcher
    ''' closes right after starting it, and a missing executable only shows the path and keeps the
    ''' launcher open.
    ''' </summary>
    Private Sub OpenGame()
        Dim clientPath As String = Path.Combine(GetDiretorioClient(), "bin\client.exe")

        ' Verifica se o arquivo existe antes de tentar iniciá-lo
        If Not File.Exists(clientPath) Then
            MsgBox("Arquivo não encontrado: " & clientPath)
            Return
        End If
        ' Inicia o client.exe
        Shell(clientPath, AppWinStyle.MaximizedFocus)

        ' Fecha o launcher após iniciar o client
        Me.Close()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start(My.Settings.sURL)
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Integer division and Mod split the number into hundreds and the rest, and the rest is padded
    ''' to two digits. For example, 1405 becomes "14.05" and 7 becomes "0.07".
    ''' </summary>
    Function FormatVersion(ByVal version As Integer) As String
        Dim majorVersion As Integer = version \ 100
        Dim minorVersion As Integer = version Mod 100

        ' Retorna a versão formatada com dois dígitos para o número menor
        Return majorVersion.ToString() & "." & minorVersion.ToString("D2")
    End Function
    ''' <summary>
    ''' Each tick adds 5 to ProgressBar2, and Form1_Load sets its Maximum to 20, so the decision
    ''' runs on the fourth tick and the timer stops. A positive Label3 shows the update button, and
    ''' zero shows play and uninstall with the bar full.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar2.Value += 5
        Dim versionClient As String = My.Settings.NumberOption

        If ProgressBar2.Value = 20 Then
            Timer1.Enabled = False
            NumberPrimary = "1"
            If Label3.Text > 0 Then
                If Label3.Text = 1 Then
                    Label1.Text = Label3.Text + " atualização"
                Else
                    Label1.Text = Label3.Text + " atualizações"
                End If

                ABRIR_JOGO.Enabled = True
                ABRIR_JOGO.Visible = False


                ATUALIZAR_JOGO.Visible = True
                ATUALIZAR_JOGO.Enabled = True

                Label1.Visible = False
                Label5.Text = 0
            Else

                FormatVersion(versionClient)

                Label1.Visible = False
                Label5.Text = 0

                ABRIR_JOGO.Enabled = True
                ProgressBar1.Value = ProgressBar1.Maximum
                ABRIR_JOGO.Visible = True


                ATUALIZAR_JOGO.Visible = False
                ATUALIZAR_JOGO.Enabled = False
                DESINSTALAR_JOGO.Enabled = True
                DESINSTALAR_JOGO.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each call takes the head of ListBox1. It either starts that download and updates the
    ''' percentage, or, on the "ACABOU" sentinel, restores the idle layout. ATUALIZAR_JOGO_Click
    ''' calls it once, and then DownloadConcluido calls it after every file, which keeps one
    ''' download at a time.
    ''' </summary>
    Private Sub AtualizarArquivos(tipoData As Integer)
        ' Index 0 is always the next file, because CheckInstalador and ContaArquivosDownload
        ' insert at the front and leave "ACABOU" at the bottom.
        ListBox1.SetSelected(0, True)
        If ListBox1.SelectedIndex > -1 Then
            ' Inicia o processo de atualização apenas se houver uma seleção na ListBox1
            Dim arquivoSelecionado As String = ListBox1.SelectedItem.ToString()

            ' "ACABOU" is the sentinel CheckInstalador places first, so it ends up last in the
            ' list. Reaching it means every real file has been handled.
            If arquivoSelecionado <> "ACABOU" Then
                ' Realiza o download do próximo arquivo na ListBox1
                DownloadFileUpdate(arquivoSelecionado)

                ' Incrementa o total baixado
                TOTAL_BAIXADO.Text = CInt(TOTAL_BAIXADO.Text) + 1
                ' TOTAL_BAIXADO is counted when a download starts, not when it ends, so the
                ' percentage includes the file in flight. With 14 files queued, the first start
                ' shows CInt(1 / 14 * 100) = 7% and the last shows 100%.
                Dim totalAttInicial As Integer = TOTAL_ATT_INICIAL.Text

                ' Calcula a porcentagem de progresso
                Dim porcentagem As Integer = CInt((CInt(TOTAL_BAIXADO.Text) / totalAttInicial) * 100)

                ' Atualiza o texto do botão para refletir a porcentagem de progresso
                If My.Settings.clientLanguage = "PT" Then
                    ATUALIZAR_JOGO.Text = "Baixando " & porcentagem.ToString("0") & "%"
                Else
                    ATUALIZAR_JOGO.Text = "Downloading " & porcentagem.ToString("0") & "%"
                End If


            Else
                ' This is the end of the chain. Play and uninstall come back, the server and
                ' language controls are unlocked, and Label5 returns to 0 so a new update or queue
                ' rebuild is allowed.
                Label1.Text = ""
                ABRIR_JOGO.Enabled = True ' Permite que o jogo seja aberto novamente
                ABRIR_JOGO.Visible = True
                ATUALIZAR_JOGO.Enabled = False ' Desativa o botão de atualizar

                ATUALIZAR_JOGO.Visible = False
                DESINSTALAR_JOGO.Enabled = True
                DESINSTALAR_JOGO.Visible = True
                ProgressBar1.Maximum = 0
                SERVER1.Enabled = True
                SERVER2.Enabled = True
                EN_BANDEIRA.Enabled = True
                PT_BANDEIRA.Enabled = True

                Label5.Text = 0
            End If

        End If

    End Sub
    ''' <summary>
    ''' Label4 above 0 marks that CheckInstalador found something to download, and the green
    ''' "baixar" art is used. Otherwise the "atualizar" art is used, and both enter and leave follow
    ''' the same rule.
    ''' </summary>
    Private Sub ATUALIZAR_JOGO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ATUALIZAR_JOGO.MouseEnter
        ' Verifica se é para baixar ou atualizar e define a imagem de hover correspondente

        If Label4.Text > 0 Then
            ATUALIZAR_JOGO.BackgroundImage = My.Resources.botao_verde_baixar_hover
        Else
            ATUALIZAR_JOGO.BackgroundImage = My.Resources.botao_verde_atualizar_hover
        End If
    End Sub

    Private Sub ATUALIZAR_JOGO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ATUALIZAR_JOGO.MouseLeave
        ' Restaura a imagem original ao sair
        If Label4.Text > 0 Then
            ATUALIZAR_JOGO.BackgroundImage = My.Resources.botao_verde_baixar
        Else
            ATUALIZAR_JOGO.BackgroundImage = My.Resources.botao_verde_atualizar
        End If
    End Sub

    Private Sub ABRIR_JOGO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABRIR_JOGO.MouseEnter
        ABRIR_JOGO.BackgroundImage = My.Resources.botao_verde_play_hover
    End Sub

    Private Sub ABRIR_JOGO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABRIR_JOGO.MouseLeave
        ABRIR_JOGO.BackgroundImage = My.Resources.botao_verde_play
    End Sub
    Private Sub ABRIR_SITE_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABRIR_SITE.MouseEnter
        ABRIR_SITE.BackgroundImage = My.Resources.botao_azul_link_externo_hover
    End Sub

    Private Sub ABRIR_SITE_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABRIR_SITE.MouseLeave
        ABRIR_SITE.BackgroundImage = My.Resources.botao_azul_link_externo
    End Sub

    Private Sub discordButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles discordButton.MouseEnter
        discordButton.BackgroundImage = My.Resources.botao_azul_link_externo_hover
    End Sub

    Private Sub discordButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles discordButton.MouseLeave
        discordButton.BackgroundImage = My.Resources.botao_azul_link_externo
    End Sub
    Private Sub whatsappButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles whatsappButton.MouseEnter
        whatsappButton.BackgroundImage = My.Resources.botao_azul_link_externo_hover
    End Sub

    Private Sub whatsappButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles whatsappButton.MouseLeave
        whatsappButton.BackgroundImage = My.Resources.botao_azul_link_externo
    End Sub
    Private Sub ABRIR_LOCAL_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABRIR_LOCAL.MouseEnter
        ABRIR_LOCAL.BackgroundImage = My.Resources.botao_vermelho_link_externo_hover
    End Sub

    Private Sub ABRIR_LOCAL_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABRIR_LOCAL.MouseLeave
        ABRIR_LOCAL.BackgroundImage = My.Resources.botao_vermelho_link_externo
    End Sub

    Private Sub DESINSTALAR_JOGO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DESINSTALAR_JOGO.MouseEnter
        DESINSTALAR_JOGO.BackgroundImage = My.Resources.botao_cinza_lixeira_hover
    End Sub

    Private Sub DESINSTALAR_JOGO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DESINSTALAR_JOGO.MouseLeave
        DESINSTALAR_JOGO.BackgroundImage = My.Resources.botao_cinza_lixeira
    End Sub
    Private Sub PLAY_NOW_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PLAY_NOW.MouseEnter
        PLAY_NOW.BackgroundImage = My.Resources.botao_play_hover
    End Sub

    Private Sub PLAY_NOW_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PLAY_NOW.MouseLeave
        PLAY_NOW.BackgroundImage = My.Resources.botao_play
    End Sub
    Private Sub MENU_MUNDOS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MENU_MUNDOS.MouseEnter
        MENU_MUNDOS.Image = My.Resources.botao_mundos_main_hover
    End Sub

    Private Sub MENU_MUNDOS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MENU_MUNDOS.MouseLeave
        MENU_MUNDOS.Image = My.Resources.botao_mundos_main
    End Sub
    Private Sub BOTAO_MINIMIZAR_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOTAO_MINIMIZAR.MouseEnter
        BOTAO_MINIMIZAR.Image = My.Resources.botao_minimizar_hover

    End Sub

    Private Sub BOTAO_MINIMIZAR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOTAO_MINIMIZAR.MouseLeave
        BOTAO_MINIMIZAR.Image = My.Resources.botao_minimizar

    End Sub
    Private Sub BOTAO_CLOSE_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOTAO_CLOSE.MouseEnter
        BOTAO_CLOSE.Image = My.Resources.botao_close_hover

    End Sub

    Private Sub BOTAO_CLOSE_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOTAO_CLOSE.MouseLeave
        BOTAO_CLOSE.Image = My.Resources.botao_close

    End Sub
    Private Sub ProgressBar2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressBar2.Click

    End Sub

    Private Sub PictureBox1_Click_1(sender As Object, e As System.EventArgs)


    End Sub

    Private Sub PictureBox1_MouseMove1(sender As Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub


    Private Sub PictureBox3_Click(sender As Object, e As System.EventArgs)
        Process.Start(My.Settings.sURL & "socialnetworks.php?link=instagram")
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox1_Click_2(sender As Object, e As System.EventArgs)
        Process.Start(My.Settings.sURL & "socialnetworks.php?link=discord")
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As System.EventArgs)
        Process.Start(My.Settings.sURL & "socialnetworks.php?link=facebook")
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As System.EventArgs)
        Process.Start(My.Settings.sURL & "socialnetworks.php?link=twitch")
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub PictureBox6_Click(sender As Object, e As System.EventArgs)
        Process.Start(My.Settings.sURL & "socialnetworks.php?link=youtube")
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
    End Sub

    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MENU_MUNDOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_MUNDOS.Click
    End Sub

    Private Sub BOTAO_CLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOTAO_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub BOTAO_MINIMIZAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOTAO_MINIMIZAR.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub BOTAO_NOTIFICACOES_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PanelMundo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelMundo.Paint
    End Sub

    ''' <summary>
    ''' Each tick widens PanelMundo by 20 pixels, so from 0 it reaches 240 after 12 ticks. Then the
    ''' timer stops, and the panel is docked left at that width.
    ''' </summary>
    Private Sub TimerSlide_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSlide.Tick
        If expanding Then
            PanelMundo.Width += 20 ' Ajusta a velocidade de expansão
            If PanelMundo.Width >= 240 Then ' Ajusta a largura máxima final
                TimerSlide.Stop() ' Para o timer quando a expansão estiver completa
                expanding = False
                PanelMundo.Dock = DockStyle.Left 'deixando ele na esquerda agora com tamanho ajustado
            End If
        End If
    End Sub


    Private Sub MUNDO_MAIN_Click(sender As Object, e As EventArgs) Handles MUNDO_MAIN.Click

    End Sub

    Private Sub VERSAO_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ABRIR_SITE_Click(sender As Object, e As EventArgs)
        Process.Start(My.Settings.sURL)
        Me.WindowState = FormWindowState.Minimized
    End Sub


    Private Sub ABRIR_JOGO_Click(sender As Object, e As EventArgs) Handles ABRIR_JOGO.Click
        OpenGame()
    End Sub


    Private Sub AtualizarEstadoDoBotao()
        If podeAtualizar Then
            ' Estado ativo
            ATUALIZAR_JOGO.BackColor = Color.FromArgb(40, 40, 40) ' Escuro
            ATUALIZAR_JOGO.ForeColor = Color.White
            ATUALIZAR_JOGO.Cursor = Cursors.Hand
        Else
            ' Estado inativo
            ATUALIZAR_JOGO.BackColor = Color.Gray
            ATUALIZAR_JOGO.ForeColor = Color.White
            ATUALIZAR_JOGO.Cursor = Cursors.No
        End If
    End Sub


    ''' <summary>
    ''' Label5 = 0 means no download chain is running. A click while it is 1 only shows "ERROR:
    ''' 717", so a second chain can never start on wb.
    ''' </summary>
    Private Sub ATUALIZAR_JOGO_Click(sender As Object, e As EventArgs) Handles ATUALIZAR_JOGO.Click
        If Label5.Text = 0 Then


            ' Certifique-se de que a pasta do cliente existe, criando se necessário
            VerificarECriarDiretorio()
            If Label3.Text > 0 Then
                ProgressBar2.Value = 0
            End If
            ABRIR_JOGO.Enabled = False
            ABRIR_JOGO.Visible = False

            ATUALIZAR_JOGO.Enabled = True
            ATUALIZAR_JOGO.Visible = True

            ' This starts the first download and then locks the server and language controls,
            ' because switching either mid-chain would change the folder and URLs that later files
            ' use.
            AtualizarArquivos(Label5.Text)
            ATUALIZAR_JOGO.Enabled = False
            SERVER1.Enabled = False
            SERVER2.Enabled = False
            EN_BANDEIRA.Enabled = False
            PT_BANDEIRA.Enabled = False

            ' Setting the busy flag after the download has started is fine, because WebClient
            ' raises its completion event on the UI thread, which cannot run until this handler
            ' returns.
            Label5.Text = 1
        Else
            MsgBox("ERROR: 717")
        End If
    End Sub

    Private Sub ABRIR_SITE_Click_1(sender As Object, e As EventArgs) Handles ABRIR_SITE.Click
        Process.Start(My.Settings.sURL)
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Explorer opens on the selected server's folder, not the shared root.
    ''' </summary>
    Private Sub ABRIR_LOCAL_Click(sender As Object, e As EventArgs) Handles ABRIR_LOCAL.Click
        Process.Start("explorer.exe", Me.GetDiretorioClient)
    End Sub

    ''' <summary>
    ''' The world panel slides in from zero width. The download queue is rebuilt only when no chain
    ''' is running, because CheckInstalador clears ListBox1 and would break a download in progress.
    ''' </summary>
    Private Sub PLAY_NOW_Click(sender As Object, e As EventArgs) Handles PLAY_NOW.Click
        SERVER1.Enabled = False
        SERVER2.Enabled = False

        PanelMundo.Width = 0 ' Inicia o painel com largura zero
        PanelMundo.Visible = True
        expanding = True ' Indica que a expansão deve começar
        TimerSlide.Start() ' Inicia o timer

        ' Traz o painel para frente para garantir que ele seja clicável
        PanelMundo.BringToFront()
        If (Label5.Text = 0) Then


            CheckInstalador()
        End If

    End Sub

    ''' <summary>
    ''' Uninstalling removes the server folder's top-level files except WebView2Loader.dll and
    ''' banners.inf, and every subfolder except "update". Deleting update\Instalador.log makes the
    ''' next CheckInstalador treat the installer as not done, so the form immediately offers the
    ''' download again.
    ''' </summary>
    Private Sub DESINSTALAR_JOGO_Click(sender As Object, e As EventArgs) Handles DESINSTALAR_JOGO.Click
        ABRIR_JOGO.Enabled = False
        ATUALIZAR_JOGO.Enabled = False
        ABRIR_SITE.Enabled = True
        ABRIR_LOCAL.Enabled = True
        DESINSTALAR_JOGO.Enabled = False
        DESINSTALAR_JOGO.Text = "Desinstalando"

        ' Verifica se o diretório do cliente existe
        If Directory.Exists(GetDiretorioClient) Then
            Try
                ' Lista todos os arquivos no diretório do cliente
                Dim arquivos As String() = Directory.GetFiles(GetDiretorioClient)

                ' Remove cada arquivo individualmente
                For Each arquivo As String In arquivos
                    ' Verifica se o arquivo é o "WebView2Loader.dll" ou "banners.inf"
                    If Not (Path.GetFileName(arquivo).Equals("WebView2Loader.dll", StringComparison.OrdinalIgnoreCase) OrElse
                    Path.GetFileName(arquivo).Equals("banners.inf", StringComparison.OrdinalIgnoreCase)) Then
                        ' Se não for, exclui o arquivo
                        File.Delete(arquivo)
                    End If
                Next

                ' Lista todas as subpastas e remove cada uma delas, exceto a pasta "update"
                Dim subpastas As String() = Directory.GetDirectories(GetDiretorioClient)
                For Each subpasta As String In subpastas
                    ' Verifica se a subpasta não é a pasta "update"
                    If Not Path.GetFileName(subpasta).Equals("update", StringComparison.OrdinalIgnoreCase) Then
                        Directory.Delete(subpasta, True) ' O parâmetro True indica exclusão recursiva
                    End If
                Next
                File.Delete(GetDiretorioClient & "/update/Instalador.log")

                CheckInstalador()

                Label5.Text = 0

                DESINSTALAR_JOGO.Enabled = False
                DESINSTALAR_JOGO.Visible = False

                ABRIR_LOCAL.Visible = True
                ABRIR_SITE.Enabled = True

            Catch ex As Exception
                ' Captura e exibe erros durante a exclusão
                MessageBox.Show("Erro ao remover arquivos: " & ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("A pasta do cliente não foi encontrada.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub

    ''' <summary>
    ''' This rebuilds the whole download queue and sets the buttons. It first queues "ACABOU", then
    ''' the installer pieces if update\Instalador.log is not "completed", then, through
    ''' ContaArquivosDownload, any changed client files. The result chooses between download, update
    ''' and play modes, and TOTAL_ATT_INICIAL records the queue size for the percentage.
    ''' </summary>
    Private Sub CheckInstalador()
        ' Configura o launcher para iniciar no download dos arquivos ZIP se necessário
        ListBox1.Items.Clear()
        ' Because every later insert goes to index 0, the final order is reversed. Client files
        ' come first, then Instalador.z13 down to z01, then Instalador.zip, and "ACABOU" is last.
        ' Downloading the .zip after all parts means extraction starts only once the whole set is
        ' present.
        ListBox1.Items.Insert(0, "ACABOU")
        CheckInstall = 0 ' Inicializa o contador
        Label3.Text = 0

        ' Verifica os arquivos do instalador
        If Not VerificarArquivoLogCompleto("Instalador") Then
            ListBox1.Items.Insert(0, "Instalador.zip")
            ' Part names are zero-padded, from Instalador.z01 to Instalador.z13. A part is skipped
            ' only when its own log says "completed".
            For i As Integer = 1 To 13 ' Supondo que haja até 13 partes
                Dim nomeArquivo As String = $"Instalador.z{i.ToString("00")}"
                If Not VerificarArquivoLogCompleto(nomeArquivo) Then
                    ListBox1.Items.Insert(0, nomeArquivo)
                    CheckInstall += 1
                End If
            Next
            ' This extra one counts Instalador.zip itself, so a fresh install with no logs gives
            ' CheckInstall = 13 + 1 = 14.
            CheckInstall += 1
        End If

        If CheckInstall > 0 Then
            Label3.Text += CheckInstall
            If My.Settings.clientLanguage = "PT" Then
                ATUALIZAR_JOGO.Text = "Baixar"
            Else
                ATUALIZAR_JOGO.Text = "Download"
            End If

            ATUALIZAR_JOGO.BackgroundImage = My.Resources.botao_verde_baixar
            ABRIR_JOGO.Enabled = False
            ABRIR_JOGO.Visible = False


            ATUALIZAR_JOGO.Visible = True
            ATUALIZAR_JOGO.Enabled = True
            DESINSTALAR_JOGO.Enabled = False
            DESINSTALAR_JOGO.Visible = False

            Label4.Text = 1 'INSTALLED OR UPDATE
        Else
            DESINSTALAR_JOGO.Enabled = True
            DESINSTALAR_JOGO.Visible = True
        End If
        ' ContaArquivosDownload adds changed client files to the front of the queue and adds their
        ' count to Label3.
        ContaArquivosDownload(My.Settings.serverSelect) 'CONTA QUANTOS ARQUIVOS POSSUI PARA ATUALIZAR E QUAIS 
        ' The sentinel is excluded, so with 14 installer pieces and 3 client files the total is
        ' 17.
        TOTAL_ATT_INICIAL.Text = ListBox1.Items.Count - 1

        TOTAL_BAIXADO.Text = 0
        ' When no installer pieces are needed but client files are, the button switches to update
        ' mode. With nothing queued at all, the form goes straight to the play button.
        If CheckInstall = 0 And TOTAL_ATT_INICIAL.Text > 0 Then

            Label4.Text = 0

            ATUALIZAR_JOGO.Text = "Atualizar"


            ATUALIZAR_JOGO.BackgroundImage = My.Resources.botao_verde_atualizar

            ABRIR_JOGO.Enabled = False
            ABRIR_JOGO.Visible = False


            ATUALIZAR_JOGO.Visible = True
            ATUALIZAR_JOGO.Enabled = True
            DESINSTALAR_JOGO.Enabled = False
            DESINSTALAR_JOGO.Visible = False

            Label4.Text = 1 'INSTALLED OR UPDATE

        ElseIf CheckInstall = 0 Then

            ATUALIZAR_JOGO.Visible = False
            ATUALIZAR_JOGO.Enabled = False
            ABRIR_JOGO.Visible = True
            ABRIR_JOGO.Enabled = True
        End If
    End Sub
    '''''BANNERS/SLIDE'''''
    Private Sub LoadImagensBanners(PastaBanner As String)
        ' Limpar a lista de banners e suas bolinhas
        listaBanners.Clear()
        ' Resetting the image and index means a server switch never shows the previous server's
        ' banner while the new list loads.
        indiceAtual = 0
        Banners.Image = Nothing

        Dim caminhoArquivo As String = Path.Combine(diretorioClient, PastaBanner & "/update/banners.inf")
        If File.Exists(caminhoArquivo) Then
            ' Ler todas as linhas do arquivo banners.inf
            Dim linhas As String() = File.ReadAllLines(caminhoArquivo)
            For Each linha As String In linhas
                ' Quebrar a linha em duas partes: caminho da imagem e link
                Dim partes As String() = linha.Split("|"c)
                Dim bannerInfo As New BannerInfo()
                If partes.Length > 0 Then bannerInfo.ImagemPath = partes(0).Trim()
                If partes.Length > 1 Then bannerInfo.Link = partes(1).Trim()
                listaBanners.Add(bannerInfo)
            Next

            If listaBanners.Count > 0 Then
                Try
                    ' Carrega a primeira imagem como imagem principal
                    Dim primeiroBanner As BannerInfo = listaBanners(indiceAtual)
                    ' An image path beginning with "http" is downloaded, and anything else is
                    ' resolved under the shared root. A local file that does not exist leaves
                    ' Banners blank without an error.
                    If primeiroBanner.ImagemPath.StartsWith("http", StringComparison.OrdinalIgnoreCase) Then
                        Banners.Image = CarregarImagemDeUrl(primeiroBanner.ImagemPath)
                    Else
                        Dim caminhoImagem As String = Path.Combine(diretorioClient, primeiroBanner.ImagemPath)
                        If File.Exists(caminhoImagem) Then
                            Banners.Image = Image.FromFile(caminhoImagem)
                        End If
                    End If
                    ' After banner 0 is shown, the index moves to 1 to keep the "next to show"
                    ' convention. With a single banner it wraps back to 0.
                    indiceAtual += 1
                    ' Verificar se indiceAtual excede a contagem e resetar, se necessário
                    If indiceAtual >= listaBanners.Count Then
                        indiceAtual = 0
                    End If
                Catch ex As Exception
                    MessageBox.Show("Erro ao carregar imagem: " & ex.Message)
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' The white dot marks the banner on screen, which is indiceAtual - 1, wrapping around. For
    ''' example, with 3 banners and indiceAtual 0, dot 2 is highlighted. Labels without a Tag are
    ''' skipped.
    ''' </summary>
    Private Sub AtualizarBolinhas()
        For Each control As Control In Banners.Controls
            If TypeOf control Is Label AndAlso control.Tag IsNot Nothing Then
                Dim bolinha As Label = CType(control, Label)
                Dim indiceBolinha As Integer = CInt(bolinha.Tag)
                Dim indiceBanner = If(indiceAtual - 1 < 0, listaBanners.Count - 1, indiceAtual - 1)
                bolinha.ForeColor = If(indiceBolinha = indiceBanner, Color.White, Color.Gray)
            End If
        Next
    End Sub


    ''' <summary>
    ''' The timer shows the banner at indiceAtual and then advances, wrapping at the end. Form1_Load
    ''' sets the interval to 5 seconds.
    ''' </summary>
    Private Sub TimerBanner_Tick(sender As Object, e As EventArgs) Handles TimerBanner.Tick
        If listaBanners.Count = 0 Then Exit Sub

        ' Mostrar a imagem atual
        MostrarBannerAtual()

        ' Atualizar o índice para a próxima imagem
        indiceAtual += 1
        If indiceAtual >= listaBanners.Count Then
            indiceAtual = 0
        End If

        ' Atualizar bolinhas de navegação
        AtualizarBolinhas()
    End Sub

    ' Adiciona o evento de clique para o Banners
    Private Sub Banners_Click(sender As Object, e As EventArgs) Handles Banners.Click
        ' The banner clicked is the one on screen, at indiceAtual - 1, wrapping to the last index
        ' at 0.
        If listaBanners.Count > 0 Then
            ' Calcula o índice do banner atualmente exibido
            Dim indiceBannerExibido As Integer = indiceAtual - 1
            If indiceBannerExibido < 0 Then
                indiceBannerExibido = listaBanners.Count - 1
            End If

            ' Obtém o link do banner exibido
            Dim bannerAtual As BannerInfo = listaBanners(indiceBannerExibido)
            Dim uriLink As Uri = Nothing
            ' Only absolute http or https links are opened. An empty, relative or other-scheme
            ' link makes the click do nothing.
            If Not String.IsNullOrWhiteSpace(bannerAtual.Link) AndAlso
                Uri.TryCreate(bannerAtual.Link, UriKind.Absolute, uriLink) AndAlso
                (uriLink.Scheme = Uri.UriSchemeHttp OrElse uriLink.Scheme = Uri.UriSchemeHttps) Then
                ' Abre o link com o navegador padrão
                Try
                    Process.Start(New ProcessStartInfo() With {.FileName = uriLink.AbsoluteUri, .UseShellExecute = True})
                Catch ex As Exception
                    MessageBox.Show("Erro ao abrir o link: " & ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' This shows the banner at indiceAtual without moving the index. Callers advance it
    ''' afterwards.
    ''' </summary>
    Private Sub MostrarBannerAtual()
        Try
            Dim imagemAnterior As Image = Banners.Image
            Dim bannerAtual As BannerInfo = listaBanners(indiceAtual)
            If bannerAtual.ImagemPath.StartsWith("http", StringComparison.OrdinalIgnoreCase) Then
                Banners.Image = CarregarImagemDeUrl(bannerAtual.ImagemPath)
            Else
                Dim caminhoImagem As String = Path.Combine(diretorioClient, bannerAtual.ImagemPath)
                If File.Exists(caminhoImagem) Then
                    Banners.Image = Image.FromFile(caminhoImagem)
                End If
            End If
            ' When a local file is missing, Banners.Image is unchanged and still the same object,
            ' and that image must not be disposed while it is on screen.
            If imagemAnterior IsNot Banners.Image Then imagemAnterior?.Dispose() ' libera a imagem trocada
            ' Atualizar bolinhas de navegação
            AtualizarBolinhas()
        Catch ex As Exception
            MessageBox.Show("Erro ao carregar imagem: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Because indiceAtual already points at the following banner, showing it and then advancing
    ''' gives the same result as a timer tick. Stopping and restarting the timer gives the new
    ''' banner a full interval.
    ''' </summary>
    Private Sub btnProximo_Click(sender As Object, e As EventArgs)
        TimerBanner.Stop() ' Para o timer antes de reconfigurar
        MostrarBannerAtual() ' indiceAtual já aponta para o próximo banner
        indiceAtual += 1
        If indiceAtual >= listaBanners.Count Then
            indiceAtual = 0
        End If
        AtualizarBolinhas()
        TimerBanner.Start() ' Reinicia o timer
    End Sub

    ''' <summary>
    ''' This steps back two positions from "next" to reach the banner before the one on screen, then
    ''' restores the convention by advancing once.
    ''' </summary>
    Private Sub btnAnterior_Click(sender As Object, e As EventArgs)
        TimerBanner.Stop() ' Para o timer antes de reconfigurar
        ' For example, with 4 banners and indiceAtual 1 (banner 0 on screen), (1 + 4 - 2) Mod 4 =
        ' 3, so banner 3 is shown and indiceAtual becomes 0.
        indiceAtual = (indiceAtual + listaBanners.Count - 2) Mod listaBanners.Count ' o exibido é indiceAtual - 1
        MostrarBannerAtual()
        indiceAtual = (indiceAtual + 1) Mod listaBanners.Count
        AtualizarBolinhas()
        TimerBanner.Start() ' Reinicia o timer
    End Sub


    ''' <summary>
    ''' 7z.exe and 7z.dll are written from embedded resources into the shared update folder only
    ''' when missing, so they are extracted once and reused. ExtrairImageZip starts 7z.exe from
    ''' exactly this location.
    ''' </summary>
    Private Sub Extrair7ZipTemporariamente()
        Dim updateDir As String = Path.Combine(diretorioClient & "/", "update")
        If Not Directory.Exists(updateDir) Then

            Directory.CreateDirectory(updateDir)

        End If

        Dim exe7zPath As String = Path.Combine(updateDir, "7z.exe")
        Dim dll7zPath As String = Path.Combine(updateDir, "7z.dll")

        ' Extrai 7z.exe se não existir
        If Not File.Exists(exe7zPath) Then
            File.WriteAllBytes(exe7zPath, My.Resources._7z1)
        End If

        ' Extrai 7z.dll se não existir
        If Not File.Exists(dll7zPath) Then
            File.WriteAllBytes(dll7zPath, My.Resources._7z)
        End If
    End Sub
    ''' <summary>
    ''' This runs 7z.exe on the archive in the server folder and unpacks it into diretorioArquivo
    ''' below that folder. An empty value means the server folder itself. Only on a zero exit code
    ''' are the archive and its parts deleted and update\&lt;base&gt;.log set to "completed".
    ''' </summary>
    Private Sub ExtrairImageZip(nomeArquivo As String, diretorioArquivo As String)
        Extrair7ZipTemporariamente()

        Dim rootPath As String = GetDiretorioClient()
        Dim arquivoPath As String = Path.Combine(rootPath, nomeArquivo)
        Dim diretorioPath As String = Path.Combine(rootPath, diretorioArquivo)

        If Not Directory.Exists(diretorioPath) Then
            Directory.CreateDirectory(diretorioPath)
        End If

        Dim startInfo As New ProcessStartInfo()
        startInfo.FileName = Path.Combine(diretorioClient, "update", "7z.exe")
        ' The 7z command line uses x to extract with full paths, -o to name the output folder with
        ' no space after it, and -y to answer yes to every overwrite prompt so the hidden process
        ' never waits for input.
        startInfo.Arguments = $"x ""{arquivoPath}"" -o""{diretorioPath}"" -y"
        startInfo.CreateNoWindow = True
        startInfo.UseShellExecute = False

        Dim processo As New Process()
        processo.StartInfo = startInfo
        processo.Start()
        ' The wait blocks the UI thread for the whole extraction, which holds back the next
        ' download until unpacking ends.
        processo.WaitForExit()
        If processo.ExitCode <> 0 Then
            ' Com a extração falha, os arquivos ficam e o log "completed" não é escrito
            MsgBox("Erro ao extrair " & nomeArquivo & ": código " & processo.ExitCode)
            Return
        End If

        ' Exclui todos os arquivos .zXX relacionados
        Dim nomeBase As String = Path.GetFileNameWithoutExtension(nomeArquivo)
        ' The "Instalador.z*" pattern also matches Instalador.zip, so the explicit add deletes it
        ' a second time. File.Delete ignores a path that no longer exists, so that second delete
        ' is harmless.
        Dim arquivosParaExcluir As List(Of String) = Directory.GetFiles(rootPath, nomeBase & ".z*").ToList()
        arquivosParaExcluir.Add(Path.Combine(rootPath, nomeBase & ".zip")) ' Adiciona o .zip

        For Each arquivo As String In arquivosParaExcluir
            Try
                File.Delete(arquivo)

            Catch ex As Exception

                MsgBox("Erro ao excluir " & arquivo & ": " & ex.Message)

            End Try
        Next

        ' Certifica-se de que o diretório existe antes de criar o arquivo
        System.IO.Directory.CreateDirectory(GetDiretorioClient & "/update")
        ' The marker is named after the archive's base name, so Instalador.zip produces
        ' update\Instalador.log, the file CheckInstalador and the uninstall button check and
        ' delete.
        System.IO.File.WriteAllText(System.IO.Path.Combine(GetDiretorioClient() &
"/", "update", nomeBase & ".log"),
"completed")
    End Sub

    ''' <summary>
    ''' Any value other than "PT" is treated as English. The choice is saved to settings, button and
    ''' region texts are rewritten, and the chosen flag is restored from its saved colour copy while
    ''' the other flag is greyed.
    ''' </summary>
    Public Sub chamaLanguage(Client As String)

        If Client = "PT" Then

            labelLanguage.Text = "PT"
            PT_BANDEIRA.Image = imagemColoridaPT
            ' This greys the other flag's current image. It is always restored from
            ' imagemColoridaEN or imagemColoridaPT when chosen, so repeated greying does no harm.
            EN_BANDEIRA.Image = ConverterParaPretoEBranco(EN_BANDEIRA.Image)

            My.Settings.clientLanguage = "PT"
            My.Settings.Save()

            ABRIR_JOGO.Text = "Jogar"
            ABRIR_SITE.Text = "Acessar Site"
            ABRIR_LOCAL.Text = "Abrir Local"
            DESINSTALAR_JOGO.Text = "Desinstalar"
            PLAY_NOW.Text = "Jogar"
            If My.Settings.serverSelect = "CLIENT_EU" Then

                labelRegiao.Text = "Região: Europe"
            Else

                labelRegiao.Text = "Região: Brasil"
            End If

            ' Only the idle "Download"/"Baixar" label is translated, so a progress text such as
            ' "Baixando 40%" or "Extraindo..." is left alone mid-update.
            If ATUALIZAR_JOGO.Text = "Download" Then ATUALIZAR_JOGO.Text = "Baixar"

        Else
            labelLanguage.Text = "EN"
            EN_BANDEIRA.Image = imagemColoridaEN
            PT_BANDEIRA.Image = ConverterParaPretoEBranco(PT_BANDEIRA.Image)

            My.Settings.clientLanguage = "EN"
            My.Settings.Save()

            ABRIR_JOGO.Text = "Play Now"
            ABRIR_SITE.Text = "Website"
            ABRIR_LOCAL.Text = "File Location"
            DESINSTALAR_JOGO.Text = "Uninstall"
            PLAY_NOW.Text = "Play"
            If My.Settings.serverSelect = "CLIENT_EU" Then

                labelRegiao.Text = "Region: Europe"
            Else

                labelRegiao.Text = "Region: Brazil"
            End If
            If ATUALIZAR_JOGO.Text = "Baixar" Then ATUALIZAR_JOGO.Text = "Download"
        End If


    End Sub
    ''' <summary>
    ''' The sequence matters. sURLGITHUB.Text and serverSelect must be set before baixarFileVersion
    ''' and checkVersion, because both build their URL and folder from them. The other server's
    ''' image is lightened, and settings are saved, only when the selection actually changes, so
    ''' repeated clicks do not keep lightening it.
    ''' </summary>
    Private Sub SERVER1_Click(sender As Object, e As EventArgs) Handles SERVER1.Click
        SERVER1.Enabled = False
        SERVER2.Enabled = False
        sURLGITHUB.Text = sURLGITHUB1

        SERVER1.Image = imagemColoridaServer1
        If (My.Settings.serverSelect <> "CLIENT_PT_BR") Then
            SERVER2.Image = ClarearImagem(SERVER2.Image, 0.2F)
            MUNDO_MAIN.Image = Image.FromFile(diretorioClient & "/update/server1.png")

            My.Settings.sURL = sURLMain
            My.Settings.serverSelect = "CLIENT_PT_BR"
            My.Settings.Save()
        End If
        'Checa versao do Client
        baixarFileVersion()
        webViewMarket.Source = New System.Uri(sURLMain & "launcher-web.php")
        webViewVideo.Source = New System.Uri(sURLMain & "launcher-web2.php")

        ' This runs after baixarFileVersion, so the version label reflects the file just
        ' downloaded, or the kept copy if that download failed.
        checkVersion()

        PanelMundo.Width = 0 ' Inicia o painel com largura zero
        PanelMundo.Visible = True
        expanding = True ' Indica que a expansão deve começar
        TimerSlide.Start() ' Inicia o timer

        ' Traz o painel para frente para garantir que ele seja clicável
        PanelMundo.BringToFront()
        ' The queue is rebuilt only when idle, for the same reason as in PLAY_NOW_Click. Banners
        ' and language come afterwards so the region label picks up the new serverSelect.
        If (Label5.Text = 0) Then


            CheckInstalador()
        End If
        LoadImagensBanners("CLIENT_PT_BR")

        chamaLanguage(My.Settings.clientLanguage)
    End Sub

    Private Sub discordButton_Click(sender As Object, e As EventArgs) Handles discordButton.Click

        Process.Start(My.Settings.sURL & "links.php?u=discord")
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub whatsappButton_Click(sender As Object, e As EventArgs) Handles whatsappButton.Click

        Process.Start(My.Settings.sURL & "links.php?u=whatsapp")
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' This mirrors SERVER1_Click for the second server, using sURLGITHUB2, sURLMain2, server2.png
    ''' and the "CLIENT_EU" folder and banners.
    ''' </summary>
    Private Sub SERVER2_Click(sender As Object, e As EventArgs) Handles SERVER2.Click
        SERVER1.Enabled = False
        SERVER2.Enabled = False
        sURLGITHUB.Text = sURLGITHUB2

        SERVER2.Image = imagemColoridaServer2
        If (My.Settings.serverSelect <> "CLIENT_EU") Then
            SERVER1.Image = ClarearImagem(SERVER1.Image, 0.2F)
            MUNDO_MAIN.Image = Image.FromFile(diretorioClient & "/update/server2.png")

            My.Settings.sURL = sURLMain2
            My.Settings.serverSelect = "CLIENT_EU"
            My.Settings.Save()
        End If
        'Checa versao do Client
        baixarFileVersion()
        webViewMarket.Source = New System.Uri(sURLMain2 & "launcher-web.php")
        webViewVideo.Source = New System.Uri(sURLMain2 & "launcher-web2.php")
        checkVersion()

        PanelMundo.Width = 0 ' Inicia o painel com largura zero
        PanelMundo.Visible = True
        expanding = True ' Indica que a expansão deve começar
        TimerSlide.Start() ' Inicia o timer

        ' Traz o painel para frente para garantir que ele seja clicável
        PanelMundo.BringToFront()
        If (Label5.Text = 0) Then


            CheckInstalador()
        End If
        LoadImagensBanners("CLIENT_EU")
        chamaLanguage(My.Settings.clientLanguage)

    End Sub
    ''' <summary>
    ''' The label shows the trimmed text of update\fileVersion.inf in the server folder as it is,
    ''' without FormatVersion. A missing or unreadable file, or no server selected, shows "14"
    ''' instead.
    ''' </summary>
    Private Sub checkVersion()
        Dim fileVersionContent As String = ""

        ' Construir o caminho do arquivo
        Try
            Dim caminho As String = GetDiretorioClient() & "/update/fileVersion.inf"
            If File.Exists(caminho) Then
                fileVersionContent = File.ReadAllText(caminho).Trim()
            Else
                ' Valor padrão se o arquivo não existir
                fileVersionContent = "14"
            End If
        Catch ex As Exception
            ' Valor padrão se ocorrer um erro ao ler o arquivo
            fileVersionContent = "14"
        End Try
        If My.Settings.clientLanguage = "EN" Then
            VERSAO.Text = "Version: " & fileVersionContent
        Else
            VERSAO.Text = "Versão: " & fileVersionContent
        End If

    End Sub
    ''' <summary>
    ''' The version label is rebuilt because its prefix ("Versão"/"Version") depends on the language
    ''' just saved.
    ''' </summary>
    Private Sub PT_BANDEIRA_Click(sender As Object, e As EventArgs) Handles PT_BANDEIRA.Click
        chamaLanguage("PT")
        checkVersion()
    End Sub

    Private Sub EN_BANDEIRA_Click(sender As Object, e As EventArgs) Handles EN_BANDEIRA.Click
        chamaLanguage("EN")
        checkVersion()
    End Sub

    ''' <summary>
    ''' Startup order matters. The modal splash runs first, then images load from the shared update
    ''' folder and the colour originals are captured before any greying. After that the selected
    ''' server is applied, banners are loaded, the web views are created, and the arrows and dots
    ''' are built last so they see the loaded banner list.
    ''' </summary>
    Private Async Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        My.Forms.FrmSplash.ShowDialog()
        ' These pictures are read from the shared root's update folder, and a missing file throws
        ' here before the rest of the startup runs.
        SERVER1.Image = Image.FromFile(diretorioClient & "/update/server1.png")
        SERVER2.Image = Image.FromFile(diretorioClient & "/update/server2.png")
        LOGO_PRINCIPAL.Image = Image.FromFile(diretorioClient & "/update/logo.png")
        AtivaEventos()
        Banners.SizeMode = PictureBoxSizeMode.StretchImage

        ' Carrega a WebView2Loader.dll do diretório do cliente
        Dim caminhoLoader As String = Path.Combine(diretorioClient, "WebView2Loader.dll")
        If Not File.Exists(caminhoLoader) Then
            MessageBox.Show("WebView2Loader.dll não encontrada no diretório do cliente.")
            Return
        End If
        ' WebView2Loader.dll is loaded from the shared root before any web view is created. A zero
        ' handle stops startup and reports the Win32 error code.
        If NativeLoader.LoadLibrary(caminhoLoader) = IntPtr.Zero Then
            MessageBox.Show("Falha ao carregar WebView2Loader.dll. Código de erro: " & System.Runtime.InteropServices.Marshal.GetLastWin32Error())
            Return
        End If

        imagemColoridaServer1 = SERVER1.Image
        imagemColoridaServer2 = SERVER2.Image
        imagemColoridaPT = PT_BANDEIRA.Image
        imagemColoridaEN = EN_BANDEIRA.Image

        ' Only "CLIENT_PT_BR" and "CLIENT_EU" set a base URL and call baixarFileVersion. Any other
        ' value leaves sURLGITHUB.Text as designed and skips the version check.
        Select Case My.Settings.serverSelect
            Case "CLIENT_PT_BR"
                sURLGITHUB.Text = sURLGITHUB1
                SERVER1.Image = imagemColoridaServer1
                SERVER2.Image = ClarearImagem(SERVER2.Image, 0.2F)
                baixarFileVersion()
                MUNDO_MAIN.Image = Image.FromFile(diretorioClient & "/update/server1.png")
                labelLanguage.Text = "PT"
                checkVersion()
            Case "CLIENT_EU"
                sURLGITHUB.Text = sURLGITHUB2
                MUNDO_MAIN.Image = Image.FromFile(diretorioClient & "/update/server2.png")
                SERVER2.Image = imagemColoridaServer2
                SERVER1.Image = ClarearImagem(SERVER1.Image, 0.2F)
                baixarFileVersion()
                labelLanguage.Text = "EN"
                checkVersion()
        End Select

        Select Case My.Settings.clientLanguage
            Case "PT"
                chamaLanguage("PT")
            Case "EN"
                chamaLanguage("EN")
        End Select

        ' Banners are downloaded before LoadImagensBanners reads them, so the first slideshow uses
        ' the fresh lists.
        baixarBanner()
        LoadImagensBanners(My.Settings.serverSelect)
        TimerBanner.Interval = 5000
        TimerBanner.Start()

        ' Pasta oculta para os dados da WebView2
        Dim pastaUpdate As String = Path.Combine(diretorioClient, "update")
        Directory.CreateDirectory(pastaUpdate)
        ' Browser data for both web views goes into a hidden ".web_hidden" folder inside the
        ' shared update folder, which is created on every start.
        Dim pastaWeb As String = Path.Combine(pastaUpdate, ".web_hidden")
        Directory.CreateDirectory(pastaWeb)
        File.SetAttributes(pastaWeb, File.GetAttributes(pastaWeb) Or FileAttributes.Hidden)

        ' One environment is shared by both views so they use the same data folder. Each view must
        ' finish EnsureCoreWebView2Async with that environment before it is placed on the form and
        ' given a Source.
        Dim ambiente As CoreWebView2Environment = Await CoreWebView2Environment.CreateAsync(Nothing, pastaWeb, Nothing)
        Await webViewMarket.EnsureCoreWebView2Async(ambiente)
        Await webViewVideo.EnsureCoreWebView2Async(ambiente)

        webViewMarket.Location = New Point(10, 394)
        webViewMarket.Size = New Size(399, 187)
        Me.Controls.Add(webViewMarket)
        webViewVideo.Location = New Point(417, 394)
        webViewVideo.Size = New Size(370, 187)
        Me.Controls.Add(webViewVideo)
        ' The initial pages come from the saved site URL. The server buttons later point the same
        ' two views at the other server's pages.
        webViewMarket.Source = New Uri(My.Settings.sURL & "launcher-web.php")
        webViewVideo.Source = New Uri(My.Settings.sURL & "launcher-web2.php")

        ' Estilo dos botões
        Dim botoes As Button() = {ABRIR_LOCAL, ABRIR_SITE, ATUALIZAR_JOGO, ABRIR_JOGO, PLAY_NOW, DESINSTALAR_JOGO, discordButton, whatsappButton}
        For Each botao As Button In botoes
            botao.FlatStyle = FlatStyle.Flat
            botao.FlatAppearance.BorderSize = 0
            botao.FlatAppearance.MouseOverBackColor = Color.Transparent
            botao.FlatAppearance.MouseDownBackColor = Color.Transparent
            botao.BackColor = Color.Transparent
            botao.BackgroundImageLayout = ImageLayout.Stretch
            botao.ForeColor = Color.White
        Next

        ' The maximum of 20 matches Timer1_Tick, which adds 5 per tick and acts when the value
        ' reaches 20.
        ProgressBar2.Maximum = 20
        CriarSetas()
        CriarBolinhas()
    End Sub
End Class
