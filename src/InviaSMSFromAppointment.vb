' Sends one appointment reminder SMS through a SOAP SMS service. The constructor stores the
' recipient's name, phone number and appointment date and time. On load, the form fills the
' message from saved settings and checks the account's credit, which decides whether the send
' button is enabled. Sending fills placeholders into the typed text, prefixes the number with +39,
' and refreshes the credit after every click.
Imports System.Data.OleDb
Imports iPlanning.SMSService

Public Class InviaSMSFromAppointment
    Inherits System.Windows.Forms.Form
    Dim reader As OleDbDataReader
    Dim _nominativo, _numeroTelefono As String
    Dim _dataAppuntamento, _oraAppuntamento As Date
    ''' <summary>
    ''' These credentials are read from settings when the form is created, and both the credit check
    ''' and the send call use them.
    ''' </summary>
    Dim PasswordAccountSMS As String = My.Settings.SMSServicePassword
    Dim AccountSms As String = My.Settings.SMSServiceUsername
    Dim PIVAAccountSms As String = My.Settings.SMSServiceSender


#Region "Using API using SoftSMS"

    Sub New(ByVal Nome As String, ByVal Telefono As String, ByVal DataApp As Date, ByVal OraApp As Date)
        InitializeComponent()
        _nominativo = Nome
        _numeroTelefono = Telefono
        _dataAppuntamento = DataApp
        _oraAppuntamento = OraApp
    End Sub
    ''' <summary>
    ''' The send button is enabled only when credit is above zero; any exception from the service
    ''' shows an error text and disables the button instead.
    ''' </summary>
    Sub CountSMSCredit()
        Try
            Dim accessoSMS As New PELREMEX_SMSSenderSoapClient
            Dim NumeroCrediti As Integer = accessoSMS.VerificaCredito(PIVAAccountSms, AccountSms, PasswordAccountSMS)
            NrCrediti.Text = "Numero SMS disponibili: " & NumeroCrediti
            If NumeroCrediti > 0 Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If
        Catch ex As Exception
            NrCrediti.Text = "Impossibile accedere al servizio Web SMS"
            Button1.Enabled = False
        End Try
    End Sub

    Private Sub InviaSMSFromAppointment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label4.Text = "Invia SMS a: " & _nominativo.ToUpper
        txtMessage.Text = My.Settings.MessageText
        CountSMSCredit()
    End Sub
    Private Function customTextFromPlaceholder(ByVal Testo As String, ByVal Nominativo As String, ByVal Giorno As String, Orario As String) As String
        ' Placeholders are case-sensitive and left unchanged if they are misspelled; for example
        ' "Ciao {Nominativo}" with the name "rossi" becomes "Ciao ROSSI".
        Return Testo.Replace("{Nominativo}", Nominativo.ToUpper()).Replace("{giorno_App}", Giorno).Replace("{ora_App}", Orario)
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MsgBox("Si vuole procedere con l'invio dell'sms?", MsgBoxStyle.OkCancel, InfoLicenza.SoftwareName) = MsgBoxResult.Ok Then
            Try
                Dim MessaggioSMS As String = customTextFromPlaceholder(txtMessage.Text, _nominativo, _dataAppuntamento.ToShortDateString, _oraAppuntamento.ToShortTimeString)
                Dim accessoSMS As New PELREMEX_SMSSenderSoapClient
                ' The stored number must not already carry a country code, since "3331234567" is
                ' sent as "+393331234567".
                Dim DettaglioCodice As outputDettaglio = accessoSMS.SendSMS(PIVAAccountSms, PIVAAccountSms, String.Format("+39{0}", _numeroTelefono), MessaggioSMS, AccountSms, PasswordAccountSMS)
                ' A code of 0 means success; any other code shows the service's description text.
                If DettaglioCodice.codice = 0 Then
                    MsgBox("SMS inviato correttamente", vbInformation, InfoLicenza.SoftwareName)
                Else
                    MsgBox("Non è stato possibile procedere all'invio dell'SMS. Dettaglio errore: " & DettaglioCodice.descrizione, vbCritical, InfoLicenza.SoftwareName)
                End If
            Catch ex As Exception
                MsgBox("Non è stato possibile procedere all'invio dell'SMS. Dettaglio errore: " & ex.Message, vbCritical, InfoLicenza.SoftwareName)
                CountSMSCredit()
                ' Leaving here keeps the credit check below from running a second time after an
                ' error.
                Exit Sub
            End Try
        End If
        ' This also runs when the user cancels the confirmation.
        CountSMSCredit()
    End Sub


#End Region

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        ' The count is taken on the typed text before placeholders are filled, so the sent length
        ' can differ, and it goes negative past 160 because nothing truncates the text.
        Dim remainingCharacters As Integer = 160 - txtMessage.TextLength
        If remainingCharacters = 160 Then
            MessageLenght.Visible = False
        Else
            MessageLenght.Text = "Caratteri rimanenti: " & remainingCharacters
            MessageLenght.Visible = True
        End If
    End Sub
End Class
