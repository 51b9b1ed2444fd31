Public NotInheritable Class Logo_GAME

    ''' <summary>
    ''' Version.Text must still hold the designer's format string. For example, version 1.5 shows as
    ''' "Versão 1.05".
    ''' </summary>
    Private Sub Logo_GAME_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Configurar componentes da apresentação que não são configurados no Designer

        ' Título do aplicativo
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' This is used only when the assembly has no Title.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Formatar versão
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        ' Copyright
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
