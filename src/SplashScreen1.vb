Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormBorderStyle = Windows.Forms.FormBorderStyle.None

        ' Faz com que a cor de fundo do SplashScreen vire transparente
        BackColor = Color.White
        ' Every white pixel becomes see-through, including white areas inside the logo image.
        TransparencyKey = Color.White

        ' Centraliza na tela
        StartPosition = FormStartPosition.CenterScreen

        ' Mantém a Splash Screen no topo
        TopMost = True

    End Sub

    ''' <summary>
    ''' A click resizes the box to the image's own size and clears its background.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        PictureBox1.BackColor = Color.Transparent
        PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
    End Sub
End Class
