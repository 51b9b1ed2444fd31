<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Patch01 = New System.Windows.Forms.Label()
        Me.Patch02 = New System.Windows.Forms.Label()
        Me.Patch03 = New System.Windows.Forms.Label()
        Me.Launcher2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LOGO_PRINCIPAL = New System.Windows.Forms.PictureBox()
        Me.MENU_INICIO = New System.Windows.Forms.PictureBox()
        Me.MENU_MUNDOS = New System.Windows.Forms.PictureBox()
        Me.BOTAO_CLOSE = New System.Windows.Forms.PictureBox()
        Me.BOTAO_MINIMIZAR = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.labelRegiao = New System.Windows.Forms.Label()
        Me.PanelMundo = New System.Windows.Forms.Panel()
        Me.whatsappButton = New System.Windows.Forms.Button()
        Me.DESINSTALAR_JOGO = New System.Windows.Forms.Button()
        Me.ATUALIZAR_JOGO = New System.Windows.Forms.Button()
        Me.discordButton = New System.Windows.Forms.Button()
        Me.MUNDO_MAIN = New System.Windows.Forms.PictureBox()
        Me.ABRIR_JOGO = New System.Windows.Forms.Button()
        Me.ABRIR_SITE = New System.Windows.Forms.Button()
        Me.ABRIR_LOCAL = New System.Windows.Forms.Button()
        Me.VERSAO = New System.Windows.Forms.Label()
        Me.TimerSlide = New System.Windows.Forms.Timer(Me.components)
        Me.PLAY_NOW = New System.Windows.Forms.Button()
        Me.Banners = New System.Windows.Forms.PictureBox()
        Me.TimerBanner = New System.Windows.Forms.Timer(Me.components)
        Me.SERVER1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TOTAL_BAIXADO = New System.Windows.Forms.Label()
        Me.TOTAL_ATT_INICIAL = New System.Windows.Forms.Label()
        Me.SERVER2 = New System.Windows.Forms.PictureBox()
        Me.labelLanguage = New System.Windows.Forms.Label()
        Me.sURLGITHUB = New System.Windows.Forms.TextBox()
        Me.PT_BANDEIRA = New System.Windows.Forms.PictureBox()
        Me.EN_BANDEIRA = New System.Windows.Forms.PictureBox()
        CType(Me.LOGO_PRINCIPAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MENU_INICIO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MENU_MUNDOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOTAO_CLOSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOTAO_MINIMIZAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMundo.SuspendLayout()
        CType(Me.MUNDO_MAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Banners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SERVER1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SERVER2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PT_BANDEIRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EN_BANDEIRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Red
        Me.ProgressBar1.Location = New System.Drawing.Point(256, 590)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(530, 5)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 9
        Me.ProgressBar1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(483, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "0"
        Me.Label3.Visible = False
        '
        'Patch01
        '
        Me.Patch01.AutoSize = True
        Me.Patch01.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Patch01.Location = New System.Drawing.Point(663, 34)
        Me.Patch01.Name = "Patch01"
        Me.Patch01.Size = New System.Drawing.Size(0, 13)
        Me.Patch01.TabIndex = 16
        Me.Patch01.Visible = False
        '
        'Patch02
        '
        Me.Patch02.AutoSize = True
        Me.Patch02.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Patch02.Location = New System.Drawing.Point(660, 34)
        Me.Patch02.Name = "Patch02"
        Me.Patch02.Size = New System.Drawing.Size(0, 13)
        Me.Patch02.TabIndex = 17
        Me.Patch02.Visible = False
        '
        'Patch03
        '
        Me.Patch03.AutoSize = True
        Me.Patch03.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Patch03.Location = New System.Drawing.Point(663, 35)
        Me.Patch03.Name = "Patch03"
        Me.Patch03.Size = New System.Drawing.Size(0, 13)
        Me.Patch03.TabIndex = 18
        Me.Patch03.Visible = False
        '
        'Launcher2
        '
        Me.Launcher2.AutoSize = True
        Me.Launcher2.ForeColor = System.Drawing.Color.Transparent
        Me.Launcher2.Location = New System.Drawing.Point(528, 20)
        Me.Launcher2.Name = "Launcher2"
        Me.Launcher2.Size = New System.Drawing.Size(13, 13)
        Me.Launcher2.TabIndex = 46
        Me.Launcher2.Text = "0"
        Me.Launcher2.Visible = False
        '
        'Label1
        '
        Me.Label1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label1.Location = New System.Drawing.Point(56, 548)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 20)
        Me.Label1.TabIndex = 48
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.UseMnemonic = False
        Me.Label1.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ListBox1.ForeColor = System.Drawing.Color.White
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"ACABOU"})
        Me.ListBox1.Location = New System.Drawing.Point(567, 51)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(128, 17)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar2.Location = New System.Drawing.Point(486, 12)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(179, 3)
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 10
        Me.ProgressBar2.Visible = False
        '
        'Label5
        '
        Me.Label5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label5.Location = New System.Drawing.Point(17, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 14)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "0"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.UseMnemonic = False
        Me.Label5.Visible = False
        '
        'LOGO_PRINCIPAL
        '
        Me.LOGO_PRINCIPAL.BackColor = System.Drawing.Color.Transparent
        Me.LOGO_PRINCIPAL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LOGO_PRINCIPAL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LOGO_PRINCIPAL.Enabled = False
        Me.LOGO_PRINCIPAL.Image = My.Resources.Resources.logo_lucas3
        Me.LOGO_PRINCIPAL.Location = New System.Drawing.Point(10, 9)
        Me.LOGO_PRINCIPAL.Name = "LOGO_PRINCIPAL"
        Me.LOGO_PRINCIPAL.Size = New System.Drawing.Size(84, 51)
        Me.LOGO_PRINCIPAL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOGO_PRINCIPAL.TabIndex = 63
        Me.LOGO_PRINCIPAL.TabStop = False
        '
        'MENU_INICIO
        '
        Me.MENU_INICIO.BackColor = System.Drawing.Color.Transparent
        Me.MENU_INICIO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MENU_INICIO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MENU_INICIO.Image = My.Resources.Resources.botao_inicio_main_hover
        Me.MENU_INICIO.Location = New System.Drawing.Point(109, 25)
        Me.MENU_INICIO.Name = "MENU_INICIO"
        Me.MENU_INICIO.Size = New System.Drawing.Size(60, 23)
        Me.MENU_INICIO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.MENU_INICIO.TabIndex = 64
        Me.MENU_INICIO.TabStop = False
        Me.MENU_INICIO.Visible = False
        '
        'MENU_MUNDOS
        '
        Me.MENU_MUNDOS.BackColor = System.Drawing.Color.Transparent
        Me.MENU_MUNDOS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MENU_MUNDOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MENU_MUNDOS.Image = My.Resources.Resources.botao_mundos_main
        Me.MENU_MUNDOS.Location = New System.Drawing.Point(175, 25)
        Me.MENU_MUNDOS.Name = "MENU_MUNDOS"
        Me.MENU_MUNDOS.Size = New System.Drawing.Size(75, 23)
        Me.MENU_MUNDOS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.MENU_MUNDOS.TabIndex = 65
        Me.MENU_MUNDOS.TabStop = False
        Me.MENU_MUNDOS.Visible = False
        '
        'BOTAO_CLOSE
        '
        Me.BOTAO_CLOSE.BackColor = System.Drawing.Color.Transparent
        Me.BOTAO_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BOTAO_CLOSE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BOTAO_CLOSE.Image = My.Resources.Resources.botao_close
        Me.BOTAO_CLOSE.Location = New System.Drawing.Point(770, 4)
        Me.BOTAO_CLOSE.Name = "BOTAO_CLOSE"
        Me.BOTAO_CLOSE.Size = New System.Drawing.Size(22, 23)
        Me.BOTAO_CLOSE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BOTAO_CLOSE.TabIndex = 68
        Me.BOTAO_CLOSE.TabStop = False
        '
        'BOTAO_MINIMIZAR
        '
        Me.BOTAO_MINIMIZAR.BackColor = System.Drawing.Color.Transparent
        Me.BOTAO_MINIMIZAR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BOTAO_MINIMIZAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BOTAO_MINIMIZAR.Image = My.Resources.Resources.botao_minimizar
        Me.BOTAO_MINIMIZAR.Location = New System.Drawing.Point(742, 4)
        Me.BOTAO_MINIMIZAR.Name = "BOTAO_MINIMIZAR"
        Me.BOTAO_MINIMIZAR.Size = New System.Drawing.Size(22, 23)
        Me.BOTAO_MINIMIZAR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BOTAO_MINIMIZAR.TabIndex = 69
        Me.BOTAO_MINIMIZAR.TabStop = False
        '
        'labelRegiao
        '
        Me.labelRegiao.AutoSize = True
        Me.labelRegiao.BackColor = System.Drawing.Color.Transparent
        Me.labelRegiao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labelRegiao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelRegiao.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labelRegiao.Location = New System.Drawing.Point(8, 577)
        Me.labelRegiao.Name = "labelRegiao"
        Me.labelRegiao.Size = New System.Drawing.Size(86, 13)
        Me.labelRegiao.TabIndex = 73
        Me.labelRegiao.Text = "Região: Brasil"
        '
        'PanelMundo
        '
        Me.PanelMundo.BackgroundImage = My.Resources.Resources.background_painel
        Me.PanelMundo.Controls.Add(Me.whatsappButton)
        Me.PanelMundo.Controls.Add(Me.DESINSTALAR_JOGO)
        Me.PanelMundo.Controls.Add(Me.ATUALIZAR_JOGO)
        Me.PanelMundo.Controls.Add(Me.discordButton)
        Me.PanelMundo.Controls.Add(Me.MUNDO_MAIN)
        Me.PanelMundo.Controls.Add(Me.ABRIR_JOGO)
        Me.PanelMundo.Controls.Add(Me.ABRIR_SITE)
        Me.PanelMundo.Controls.Add(Me.ABRIR_LOCAL)
        Me.PanelMundo.Controls.Add(Me.VERSAO)
        Me.PanelMundo.Controls.Add(Me.labelRegiao)
        Me.PanelMundo.Controls.Add(Me.Label1)
        Me.PanelMundo.Controls.Add(Me.Label5)
        Me.PanelMundo.Location = New System.Drawing.Point(0, 0)
        Me.PanelMundo.Name = "PanelMundo"
        Me.PanelMundo.Size = New System.Drawing.Size(100, 599)
        Me.PanelMundo.TabIndex = 1000000
        Me.PanelMundo.Visible = False
        '
        'whatsappButton
        '
        Me.whatsappButton.BackColor = System.Drawing.Color.Transparent
        Me.whatsappButton.BackgroundImage = My.Resources.Resources.botao_azul_link_externo
        Me.whatsappButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.whatsappButton.FlatAppearance.BorderSize = 0
        Me.whatsappButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.whatsappButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.whatsappButton.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.whatsappButton.Location = New System.Drawing.Point(34, 420)
        Me.whatsappButton.Name = "whatsappButton"
        Me.whatsappButton.Size = New System.Drawing.Size(176, 37)
        Me.whatsappButton.TabIndex = 1009
        Me.whatsappButton.Text = "Whatsapp"
        Me.whatsappButton.UseVisualStyleBackColor = False
        '
        'DESINSTALAR_JOGO
        '
        Me.DESINSTALAR_JOGO.BackColor = System.Drawing.Color.Transparent
        Me.DESINSTALAR_JOGO.BackgroundImage = My.Resources.Resources.botao_cinza_lixeira
        Me.DESINSTALAR_JOGO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DESINSTALAR_JOGO.FlatAppearance.BorderSize = 0
        Me.DESINSTALAR_JOGO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DESINSTALAR_JOGO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DESINSTALAR_JOGO.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.DESINSTALAR_JOGO.Location = New System.Drawing.Point(34, 488)
        Me.DESINSTALAR_JOGO.Name = "DESINSTALAR_JOGO"
        Me.DESINSTALAR_JOGO.Size = New System.Drawing.Size(176, 37)
        Me.DESINSTALAR_JOGO.TabIndex = 1007
        Me.DESINSTALAR_JOGO.Text = "Desinstalar"
        Me.DESINSTALAR_JOGO.UseVisualStyleBackColor = False
        Me.DESINSTALAR_JOGO.Visible = False
        '
        'ATUALIZAR_JOGO
        '
        Me.ATUALIZAR_JOGO.BackColor = System.Drawing.Color.Transparent
        Me.ATUALIZAR_JOGO.BackgroundImage = My.Resources.Resources.botao_verde_atualizar
        Me.ATUALIZAR_JOGO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ATUALIZAR_JOGO.FlatAppearance.BorderSize = 0
        Me.ATUALIZAR_JOGO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ATUALIZAR_JOGO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ATUALIZAR_JOGO.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ATUALIZAR_JOGO.Location = New System.Drawing.Point(34, 317)
        Me.ATUALIZAR_JOGO.Name = "ATUALIZAR_JOGO"
        Me.ATUALIZAR_JOGO.Size = New System.Drawing.Size(176, 37)
        Me.ATUALIZAR_JOGO.TabIndex = 1006
        Me.ATUALIZAR_JOGO.Text = "Atualizar"
        Me.ATUALIZAR_JOGO.UseVisualStyleBackColor = False
        Me.ATUALIZAR_JOGO.Visible = False
        '
        'discordButton
        '
        Me.discordButton.BackColor = System.Drawing.Color.Transparent
        Me.discordButton.BackgroundImage = My.Resources.Resources.botao_azul_link_externo
        Me.discordButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.discordButton.FlatAppearance.BorderSize = 0
        Me.discordButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.discordButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.discordButton.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.discordButton.Location = New System.Drawing.Point(34, 386)
        Me.discordButton.Name = "discordButton"
        Me.discordButton.Size = New System.Drawing.Size(176, 37)
        Me.discordButton.TabIndex = 1008
        Me.discordButton.Text = "Discord"
        Me.discordButton.UseVisualStyleBackColor = False
        '
        'MUNDO_MAIN
        '
        Me.MUNDO_MAIN.BackColor = System.Drawing.Color.Transparent
        Me.MUNDO_MAIN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MUNDO_MAIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MUNDO_MAIN.Image = My.Resources.Resources.logo_lucas3
        Me.MUNDO_MAIN.Location = New System.Drawing.Point(44, 139)
        Me.MUNDO_MAIN.Name = "MUNDO_MAIN"
        Me.MUNDO_MAIN.Size = New System.Drawing.Size(159, 154)
        Me.MUNDO_MAIN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MUNDO_MAIN.TabIndex = 76
        Me.MUNDO_MAIN.TabStop = False
        '
        'ABRIR_JOGO
        '
        Me.ABRIR_JOGO.BackColor = System.Drawing.Color.Transparent
        Me.ABRIR_JOGO.BackgroundImage = My.Resources.Resources.botao_verde_play
        Me.ABRIR_JOGO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ABRIR_JOGO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ABRIR_JOGO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ABRIR_JOGO.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ABRIR_JOGO.Location = New System.Drawing.Point(34, 317)
        Me.ABRIR_JOGO.Name = "ABRIR_JOGO"
        Me.ABRIR_JOGO.Size = New System.Drawing.Size(176, 37)
        Me.ABRIR_JOGO.TabIndex = 1005
        Me.ABRIR_JOGO.Text = "Jogar"
        Me.ABRIR_JOGO.UseVisualStyleBackColor = False
        '
        'ABRIR_SITE
        '
        Me.ABRIR_SITE.BackColor = System.Drawing.Color.Transparent
        Me.ABRIR_SITE.BackgroundImage = My.Resources.Resources.botao_azul_link_externo
        Me.ABRIR_SITE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ABRIR_SITE.FlatAppearance.BorderSize = 0
        Me.ABRIR_SITE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ABRIR_SITE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ABRIR_SITE.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ABRIR_SITE.Location = New System.Drawing.Point(34, 352)
        Me.ABRIR_SITE.Name = "ABRIR_SITE"
        Me.ABRIR_SITE.Size = New System.Drawing.Size(176, 37)
        Me.ABRIR_SITE.TabIndex = 1004
        Me.ABRIR_SITE.Text = "Acessar Site"
        Me.ABRIR_SITE.UseVisualStyleBackColor = False
        '
        'ABRIR_LOCAL
        '
        Me.ABRIR_LOCAL.BackColor = System.Drawing.Color.Transparent
        Me.ABRIR_LOCAL.BackgroundImage = My.Resources.Resources.botao_vermelho_link_externo
        Me.ABRIR_LOCAL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ABRIR_LOCAL.FlatAppearance.BorderSize = 0
        Me.ABRIR_LOCAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ABRIR_LOCAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ABRIR_LOCAL.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ABRIR_LOCAL.Location = New System.Drawing.Point(34, 454)
        Me.ABRIR_LOCAL.Name = "ABRIR_LOCAL"
        Me.ABRIR_LOCAL.Size = New System.Drawing.Size(176, 37)
        Me.ABRIR_LOCAL.TabIndex = 1003
        Me.ABRIR_LOCAL.Text = "Abrir Local"
        Me.ABRIR_LOCAL.UseVisualStyleBackColor = False
        '
        'VERSAO
        '
        Me.VERSAO.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.VERSAO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VERSAO.BackColor = System.Drawing.Color.Transparent
        Me.VERSAO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VERSAO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VERSAO.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.VERSAO.Location = New System.Drawing.Point(-7, 577)
        Me.VERSAO.Name = "VERSAO"
        Me.VERSAO.Size = New System.Drawing.Size(102, 14)
        Me.VERSAO.TabIndex = 1001
        Me.VERSAO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VERSAO.UseMnemonic = False
        '
        'TimerSlide
        '
        Me.TimerSlide.Interval = 10
        '
        'PLAY_NOW
        '
        Me.PLAY_NOW.BackColor = System.Drawing.Color.Transparent
        Me.PLAY_NOW.BackgroundImage = My.Resources.Resources.botao_play
        Me.PLAY_NOW.FlatAppearance.BorderSize = 0
        Me.PLAY_NOW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PLAY_NOW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PLAY_NOW.ForeColor = System.Drawing.Color.White
        Me.PLAY_NOW.Location = New System.Drawing.Point(12, 78)
        Me.PLAY_NOW.Name = "PLAY_NOW"
        Me.PLAY_NOW.Size = New System.Drawing.Size(69, 44)
        Me.PLAY_NOW.TabIndex = 1001
        Me.PLAY_NOW.Text = "Jogar"
        Me.PLAY_NOW.UseVisualStyleBackColor = False
        '
        'Banners
        '
        Me.Banners.BackColor = System.Drawing.Color.Transparent
        Me.Banners.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Banners.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Banners.Location = New System.Drawing.Point(10, 139)
        Me.Banners.Name = "Banners"
        Me.Banners.Size = New System.Drawing.Size(778, 243)
        Me.Banners.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Banners.TabIndex = 1002
        Me.Banners.TabStop = False
        '
        'TimerBanner
        '
        Me.TimerBanner.Interval = 10
        '
        'SERVER1
        '
        Me.SERVER1.BackColor = System.Drawing.Color.Transparent
        Me.SERVER1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SERVER1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SERVER1.Image = My.Resources.Resources.server11
        Me.SERVER1.Location = New System.Drawing.Point(88, 75)
        Me.SERVER1.Name = "SERVER1"
        Me.SERVER1.Size = New System.Drawing.Size(58, 51)
        Me.SERVER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SERVER1.TabIndex = 1003
        Me.SERVER1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(334, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 1000001
        Me.Label4.Text = "0"
        Me.Label4.Visible = False
        '
        'TOTAL_BAIXADO
        '
        Me.TOTAL_BAIXADO.AutoSize = True
        Me.TOTAL_BAIXADO.BackColor = System.Drawing.Color.Transparent
        Me.TOTAL_BAIXADO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TOTAL_BAIXADO.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TOTAL_BAIXADO.Location = New System.Drawing.Point(353, 0)
        Me.TOTAL_BAIXADO.Name = "TOTAL_BAIXADO"
        Me.TOTAL_BAIXADO.Size = New System.Drawing.Size(13, 13)
        Me.TOTAL_BAIXADO.TabIndex = 1000002
        Me.TOTAL_BAIXADO.Text = "0"
        Me.TOTAL_BAIXADO.Visible = False
        '
        'TOTAL_ATT_INICIAL
        '
        Me.TOTAL_ATT_INICIAL.AutoSize = True
        Me.TOTAL_ATT_INICIAL.BackColor = System.Drawing.Color.Transparent
        Me.TOTAL_ATT_INICIAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TOTAL_ATT_INICIAL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TOTAL_ATT_INICIAL.Location = New System.Drawing.Point(372, 0)
        Me.TOTAL_ATT_INICIAL.Name = "TOTAL_ATT_INICIAL"
        Me.TOTAL_ATT_INICIAL.Size = New System.Drawing.Size(13, 13)
        Me.TOTAL_ATT_INICIAL.TabIndex = 1000003
        Me.TOTAL_ATT_INICIAL.Text = "0"
        Me.TOTAL_ATT_INICIAL.Visible = False
        '
        'SERVER2
        '
        Me.SERVER2.BackColor = System.Drawing.Color.Transparent
        Me.SERVER2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SERVER2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SERVER2.Image = My.Resources.Resources.server21
        Me.SERVER2.Location = New System.Drawing.Point(149, 75)
        Me.SERVER2.Name = "SERVER2"
        Me.SERVER2.Size = New System.Drawing.Size(58, 51)
        Me.SERVER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SERVER2.TabIndex = 1000004
        Me.SERVER2.TabStop = False
        '
        'labelLanguage
        '
        Me.labelLanguage.AutoSize = True
        Me.labelLanguage.BackColor = System.Drawing.Color.Transparent
        Me.labelLanguage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labelLanguage.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.labelLanguage.Location = New System.Drawing.Point(315, 0)
        Me.labelLanguage.Name = "labelLanguage"
        Me.labelLanguage.Size = New System.Drawing.Size(21, 13)
        Me.labelLanguage.TabIndex = 1000007
        Me.labelLanguage.Text = "PT"
        Me.labelLanguage.Visible = False
        '
        'sURLGITHUB
        '
        Me.sURLGITHUB.Location = New System.Drawing.Point(567, 34)
        Me.sURLGITHUB.Name = "sURLGITHUB"
        Me.sURLGITHUB.Size = New System.Drawing.Size(128, 20)
        Me.sURLGITHUB.TabIndex = 1000008
        Me.sURLGITHUB.Visible = False
        '
        'PT_BANDEIRA
        '
        Me.PT_BANDEIRA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PT_BANDEIRA.BackColor = System.Drawing.Color.Transparent
        Me.PT_BANDEIRA.Image = My.Resources.Resources.pt_br
        Me.PT_BANDEIRA.Location = New System.Drawing.Point(672, 78)
        Me.PT_BANDEIRA.Name = "PT_BANDEIRA"
        Me.PT_BANDEIRA.Size = New System.Drawing.Size(50, 32)
        Me.PT_BANDEIRA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PT_BANDEIRA.TabIndex = 1000010
        Me.PT_BANDEIRA.TabStop = False
        '
        'EN_BANDEIRA
        '
        Me.EN_BANDEIRA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EN_BANDEIRA.BackColor = System.Drawing.Color.Transparent
        Me.EN_BANDEIRA.Image = My.Resources.Resources.en_eu
        Me.EN_BANDEIRA.Location = New System.Drawing.Point(728, 78)
        Me.EN_BANDEIRA.Name = "EN_BANDEIRA"
        Me.EN_BANDEIRA.Size = New System.Drawing.Size(50, 32)
        Me.EN_BANDEIRA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EN_BANDEIRA.TabIndex = 1000009
        Me.EN_BANDEIRA.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BackgroundImage = My.Resources.Resources.fundo_launcher_oficial
        Me.ClientSize = New System.Drawing.Size(797, 599)
        Me.Controls.Add(Me.PT_BANDEIRA)
        Me.Controls.Add(Me.EN_BANDEIRA)
        Me.Controls.Add(Me.sURLGITHUB)
        Me.Controls.Add(Me.labelLanguage)
        Me.Controls.Add(Me.SERVER2)
        Me.Controls.Add(Me.TOTAL_ATT_INICIAL)
        Me.Controls.Add(Me.TOTAL_BAIXADO)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SERVER1)
        Me.Controls.Add(Me.Banners)
        Me.Controls.Add(Me.PLAY_NOW)
        Me.Controls.Add(Me.PanelMundo)
        Me.Controls.Add(Me.BOTAO_MINIMIZAR)
        Me.Controls.Add(Me.BOTAO_CLOSE)
        Me.Controls.Add(Me.MENU_MUNDOS)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MENU_INICIO)
        Me.Controls.Add(Me.LOGO_PRINCIPAL)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Launcher2)
        Me.Controls.Add(Me.Patch03)
        Me.Controls.Add(Me.Patch02)
        Me.Controls.Add(Me.Patch01)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aurora"
        CType(Me.LOGO_PRINCIPAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MENU_INICIO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MENU_MUNDOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BOTAO_CLOSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BOTAO_MINIMIZAR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMundo.ResumeLayout(False)
        Me.PanelMundo.PerformLayout()
        CType(Me.MUNDO_MAIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Banners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SERVER1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SERVER2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PT_BANDEIRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EN_BANDEIRA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Patch01 As System.Windows.Forms.Label
    Friend WithEvents Patch02 As System.Windows.Forms.Label
    Friend WithEvents Patch03 As System.Windows.Forms.Label
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Launcher2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Private WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents LOGO_PRINCIPAL As System.Windows.Forms.PictureBox
    Public WithEvents MENU_INICIO As System.Windows.Forms.PictureBox
    Public WithEvents MENU_MUNDOS As System.Windows.Forms.PictureBox
    Public WithEvents BOTAO_CLOSE As System.Windows.Forms.PictureBox
    Public WithEvents BOTAO_MINIMIZAR As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Public WithEvents labelRegiao As System.Windows.Forms.Label
    Friend WithEvents PanelMundo As System.Windows.Forms.Panel
    Public WithEvents MUNDO_MAIN As System.Windows.Forms.PictureBox
    Friend WithEvents TimerSlide As System.Windows.Forms.Timer
    Public WithEvents VERSAO As System.Windows.Forms.Label
    Friend WithEvents ABRIR_LOCAL As System.Windows.Forms.Button
    Friend WithEvents ABRIR_SITE As System.Windows.Forms.Button
    Friend WithEvents ABRIR_JOGO As System.Windows.Forms.Button
    Friend WithEvents ATUALIZAR_JOGO As System.Windows.Forms.Button
    Friend WithEvents PLAY_NOW As System.Windows.Forms.Button
    Friend WithEvents DESINSTALAR_JOGO As System.Windows.Forms.Button
    Public WithEvents Banners As System.Windows.Forms.PictureBox
    Friend WithEvents TimerBanner As System.Windows.Forms.Timer
    Public WithEvents SERVER1 As System.Windows.Forms.PictureBox
    Friend WithEvents discordButton As System.Windows.Forms.Button
    Friend WithEvents whatsappButton As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents TOTAL_BAIXADO As System.Windows.Forms.Label
    Public WithEvents TOTAL_ATT_INICIAL As System.Windows.Forms.Label
    Public WithEvents SERVER2 As System.Windows.Forms.PictureBox
    Public WithEvents labelLanguage As System.Windows.Forms.Label
    Friend WithEvents sURLGITHUB As TextBox
    Friend WithEvents PT_BANDEIRA As PictureBox
    Friend WithEvents EN_BANDEIRA As PictureBox
End Class
