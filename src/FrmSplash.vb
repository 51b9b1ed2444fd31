Imports System.IO
Imports System.Windows.Forms
Imports System.Threading

Public Class FrmSplash
    Dim sURL As String = "https://zensafen.com/"
    Dim sURLMain As String = "https://zensafen.com/"
    ''' <summary>
    ''' Both download bases must end with a slash, because file names are appended to them with no
    ''' separator.
    ''' </summary>
    Dim sURLGITHUB1 As String = My.Settings.sURLGITHUB1
    Dim sURLGITHUB2 As String = My.Settings.sURLGITHUB2

    Dim nomeDiretorio As String = "AURORA"
    Dim appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    ''' <summary>
    ''' This is the client folder under the user's local application data. Everything below is
    ''' written here.
    ''' </summary>
    Dim diretorioClient As String = Path.Combine(appDataPath, nomeDiretorio)

    Private mutex As Mutex

    ''' <summary>
    ''' Writes the loader only when it is missing, so an existing copy is never replaced. The client
    ''' folder must already exist.
    ''' </summary>
    Public Sub ExtractNativeDll()


        Dim dllPath = Path.Combine(diretorioClient, "WebView2Loader.dll")
        If Not File.Exists(dllPath) Then
            Using resourceStream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("Launcher.WebView2Loader.dll")
                Using fileStream = New FileStream(dllPath, FileMode.Create, FileAccess.Write)
                    resourceStream.CopyTo(fileStream)
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Fetches four update lists and five images one after another on the UI thread. The Ticks
    ''' query gives every run a new URL, so cached copies are not reused.
    ''' </summary>
    Private Sub BaixarArquivosAtualizacao()
        Try
            ' Gera um timestamp único para atualizar a cada execução
            Dim timestamp As String = "?v=" & DateTime.Now.Ticks.ToString()

            ' Caminho da pasta de atualização dentro do diretório do cliente
            Dim appPath As String = Path.Combine(Application.StartupPath, diretorioClient, "update")

            ' Certificar que o diretório existe
            If Not Directory.Exists(appPath) Then
                ' diretorioClient is rooted, so Path.Combine drops the startup path.
                ' CreateDirectory also creates the client folder if it is absent.
                Directory.CreateDirectory(appPath)
            End If

            ' Caminhos completos para os arquivos que serão baixados e substituídos
            Dim caminhoSERVER1PNG As String = Path.Combine(appPath, "server1.png")
            Dim caminhoSERVER2PNG As String = Path.Combine(appPath, "server2.png")
            Dim caminhoSERVER1PNG_s As String = Path.Combine(appPath, "server1-s.png")
            Dim caminhoSERVER2PNG_s As String = Path.Combine(appPath, "server2-s.png")
            Dim caminhologoPNG As String = Path.Combine(appPath, "logo.png")

            ' Baixar e substituir update-server1.inf
            Dim caminhoupdate_server1SERVER As String = Path.Combine(appPath, "update-server1.inf")
            Dim caminhoupdate_server1c_SERVER As String = Path.Combine(appPath, "update-server1c.inf")

            ' URL do servidor para update-server1.inf
            Dim updateServer1URL As String = sURLGITHUB1 & "fileUpdate.txt" & timestamp
            ' Local names differ from remote ones: fileUpdate2.txt is saved as
            ' update-server1c.inf.
            Dim updateServer1cURL As String = sURLGITHUB1 & "fileUpdate2.txt" & timestamp

            ' Baixar os arquivos de atualização a partir do servidor
            BaixarArquivo(caminhoupdate_server1SERVER, updateServer1URL)
            BaixarArquivo(caminhoupdate_server1c_SERVER, updateServer1cURL)

            ' Baixar e substituir update-server2.inf
            Dim caminhoupdate_server2SERVER As String = Path.Combine(appPath, "update-server2.inf")
            Dim caminhoupdate_server2c_SERVER As String = Path.Combine(appPath, "update-server2c.inf")

            ' URL do servidor para update-server2.inf
            Dim updateServer2URL As String = sURLGITHUB2 & "fileUpdate.txt" & timestamp
            Dim updateServer2cURL As String = sURLGITHUB2 & "fileUpdate2.txt" & timestamp

            ' Baixar os arquivos de atualização a partir do servidor
            BaixarArquivo(caminhoupdate_server2SERVER, updateServer2URL)
            BaixarArquivo(caminhoupdate_server2c_SERVER, updateServer2cURL)

            ' Baixar arquivos PNG
            Dim url_SERVER1PNG As String = sURLGITHUB1 & "server1.png" & timestamp
            ' All five images come from the first base, including the server2 ones.
            Dim url_SERVER2PNG As String = sURLGITHUB1 & "server2.png" & timestamp
            Dim url_SERVER1PNG_s As String = sURLGITHUB1 & "server1-s.png" & timestamp
            Dim url_SERVER2PNG_s As String = sURLGITHUB1 & "server2-s.png" & timestamp
            Dim url_logoPNG As String = sURLGITHUB1 & "logo.png" & timestamp

            ' Baixar os arquivos PNG do servidor
            BaixarArquivo(caminhoSERVER1PNG, url_SERVER1PNG)
            BaixarArquivo(caminhoSERVER2PNG, url_SERVER2PNG)
            BaixarArquivo(caminhoSERVER1PNG_s, url_SERVER1PNG_s)
            BaixarArquivo(caminhoSERVER2PNG_s, url_SERVER2PNG_s)
            BaixarArquivo(caminhologoPNG, url_logoPNG)

        Catch ex As Exception
            ' Reached only for failures outside BaixarArquivo, such as creating the folder. Each
            ' download reports its own error.
            MessageBox.Show("Erro ao baixar os arquivos de atualização: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads beside the old copy and replaces it only then, so a failed download keeps the
    ''' previous one. Errors are shown and swallowed, so the remaining downloads still run.
    ''' </summary>
    Private Sub BaixarArquivo(caminhoLocal As String, url As String)
        Try
            ' Baixa ao lado do arquivo atual, apagando antes uma sobra de download anterior
            Dim caminhoNovo As String = caminhoLocal & ".novo"
            If File.Exists(caminhoNovo) Then
                File.Delete(caminhoNovo)
            End If

            ' Baixar o arquivo do servidor e só então substituir
            My.Computer.Network.DownloadFile(url, caminhoNovo)
            File.Delete(caminhoLocal)
            File.Move(caminhoNovo, caminhoLocal)
        Catch ex As Exception
            MessageBox.Show("Erro ao baixar " & Path.GetFileName(caminhoLocal) & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads finish before the window appears, so a slow network delays the splash. The folder
    ''' is created first because ExtractNativeDll writes into it.
    ''' </summary>
    Private Sub FrmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tenta criar o diretório de nome fixo; se já existir, será usado
        If Not Directory.Exists(diretorioClient) Then
            Directory.CreateDirectory(diretorioClient)
        End If

        ' Executa o download e a substituição dos arquivos
        BaixarArquivosAtualizacao()

        ' Extrai o webview2 quando carregar o form
        ExtractNativeDll()

        FormBorderStyle = FormBorderStyle.None

        ' Faz com que a cor de fundo do FrmSplash vire transparente
        BackColor = Color.DimGray
        ' Pixels matching the key become see-through, and this overrides the designer's background
        ' color.
        TransparencyKey = Color.DimGray

        ' Centraliza na tela
        StartPosition = FormStartPosition.CenterScreen

        ' Mantém a Splash Screen no topo
        TopMost = True

        ' Configura o PictureBox
        PictureBox1.Parent = Me
        PictureBox1.BorderStyle = Windows.Forms.BorderStyle.None
        ' A transparent box lets the form's key color show, so the area around the logo is
        ' see-through too.
        PictureBox1.BackColor = Color.Transparent
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

        ' TEMPO DA SPLASH (1/1000 segundos)
        Timer1.Enabled = True



    End Sub

    ''' <summary>
    ''' The interval is 4500 ms from the designer. The first tick closes the splash.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Close()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
