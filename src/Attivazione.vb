' Collects a product key and registration name, shows a wait form while
' SharedClass.ActivateProduct receives both, and clears the two boxes whenever the form closes.
Imports DevExpress.XtraSplashScreen
Imports System.Threading
Imports System.ComponentModel

Public Class Attivazione

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            SplashScreenManager.ShowForm(My.Forms.WaitForm1.GetType())
            Thread.Sleep(2000)
            SharedClass.ActivateProduct(TxtProductKey.Text, TxtRegistrationName.Text)
            SplashScreenManager.CloseForm()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Attivazione_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Clearing on close means a reopened form starts empty.
        TxtProductKey.Text = ""
        TxtRegistrationName.Text = ""
    End Sub
End Class
