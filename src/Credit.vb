''' <summary>
''' Fills the credits form once, on load, from the embedded logo, InfoLicenza and the saved licence
''' settings. For a licensed copy the licence label holds two lines, holder then number, joined by
''' CR-LF.
''' </summary>
Public Class Credit

    Private Sub Credit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Image = My.Resources.logo
        lblNome.Text = InfoLicenza.SoftwareName & " v." & InfoLicenza.Versione.ToString
        ' Empty licence settings mean the program runs as an evaluation copy.
        If My.Settings.NumeroLicenza = "" Then
            lblLicenza.Text = "Versione di valutazione"
        Else
            lblLicenza.Text = "Licenziatario: " & My.Settings.NomeLicenzatario & vbCrLf & "Numero licenza: " & My.Settings.NumeroLicenza
        End If
        lblSupporto.Text = "Supporto tecnico: " & InfoLicenza.EmailSupport
    End Sub

End Class
