''' <summary>
''' On load, shows the logo resource and InfoLicenza's software name followed by " v." and its
''' version.
''' </summary>
Public Class SplashScreen

    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Image = My.Resources.logo
        lblNome.Text = InfoLicenza.SoftwareName & " v." & InfoLicenza.Versione.ToString
    End Sub

End Class
