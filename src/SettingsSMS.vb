''' <summary>
''' Impostazioni SMS Service: the gateway account, the sender (VAT number) and the message template
''' that InviaSMS and InviaSMSFromAppointment start from.
''' </summary>
Public Class SettingsSMS

    Private Sub SettingsSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtUsername.Text = My.Settings.SMSServiceUsername
        TxtPassword.Text = My.Settings.SMSServicePassword
        TxtSender.Text = My.Settings.SMSServiceSender
        TxtMessage.Text = My.Settings.MessageText
    End Sub

    Private Sub ButtonSalva_Click(sender As Object, e As EventArgs) Handles ButtonSalva.Click
        My.Settings.SMSServiceUsername = TxtUsername.Text.Trim()
        My.Settings.SMSServicePassword = TxtPassword.Text
        My.Settings.SMSServiceSender = TxtSender.Text.Trim()
        My.Settings.MessageText = TxtMessage.Text
        My.Settings.Save()
        Close()
    End Sub
End Class
