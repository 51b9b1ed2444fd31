''' <summary>
''' A sealed form class whose Load event handler has an empty body.
''' </summary>
Public NotInheritable Class SplashScreen2

    Private Sub SplashScreen2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
