' Lists one day's appointments as checkable entries and sends each checked client an SMS through a
' SOAP web service, filling the message template with name, day and start time. Picking a date
' queries the Appointments table and turns each row into a Clienti, whose ToString text becomes
' the list entry. Sending splits that same text back into name, phone and time, so the two formats
' must stay in step. The service credit is checked on load and after each send run, and it alone
' enables the send button.
Imports DevExpress.XtraScheduler
Imports System.Data.OleDb
Imports System.Data.Common
Imports iPlanning.SMSService

Public Class InviaSMS

    Dim reader As OleDbDataReader
    ''' <summary>
    ''' The account values are read from settings once, when the form instance is built.
    ''' </summary>
    Dim PasswordAccountSMS As String = My.Settings.SMSServicePassword
    Dim AccountSms As String = My.Settings.SMSServiceUsername
    Dim PIVAAccountSms As String = My.Settings.SMSServiceSender

    ''' <summary>
    ''' The button is enabled only when the returned credit is above zero; any exception, such as an
    ''' unreachable service, disables it and shows the failure text.
    ''' </summary>
    Public Sub CountSMSCredit()
        Try

            Dim SMSService As New PELREMEX_SMSSenderSoapClient
            Dim CreditSMS As Integer = SMSService.VerificaCredito(PIVAAccountSms, AccountSms, PasswordAccountSMS)

            NrCrediti.Text = "Numero SMS disponibili: " & CreditSMS

            If CreditSMS > 0 Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If

        Catch ex As Exception
            NrCrediti.Text = "Impossibile accedere al servizio Web SMS"
            Button1.Enabled = False
        End Try
    End Sub


    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged

        CheckedListBox1.Items.Clear()

        ' The day is written month/day/year inside # delimiters, so day 5 of month 3 gives
        ' #3/5/yyyy 00:00:00# to #3/5/yyyy 23:59:00#; each row becomes one entry, checked by
        ' default.
        reader = SharedClass.GetReaderFromDB(String.Format("Select Subject, Cellulare, StartDate FROM Appointments Where StartDate BETWEEN #{0} 00:00:00# AND #{0} 23:59:00#", String.Format("{0}/{1}/{2}", DateAndTime.Month(DateTimePicker1.Value), DateAndTime.Day(DateTimePicker1.Value), DateAndTime.Year(DateTimePicker1.Value))))

        Dim ClienteObj As Clienti

        While reader.Read()
            ClienteObj = New Clienti
            ClienteObj.Nominativo = reader("Subject").ToString
            ClienteObj.GiornoAppuntamento = reader("StartDate")
            ClienteObj.Telefono = reader("Cellulare").ToString

            CheckedListBox1.Items.Add(ClienteObj.ToString, True)
        End While
        reader.Close()


    End Sub

    Private Sub InviaSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Closed empties the list; when the day is already today, setting it fills nothing.
        If DateTimePicker1.Value = DateTime.Today Then DateTimePicker1_ValueChanged(DateTimePicker1, EventArgs.Empty)
        DateTimePicker1.Value = DateTime.Today
        txtMessage.Text = My.Settings.MessageText
        CountSMSCredit()

    End Sub

    'Gestione Placeholder
    Private Function customTextFromPlaceholder(ByVal Testo As String, ByVal Nominativo As String, ByVal Giorno As String, ByVal Orario As String) As String
        ' Matching is case-sensitive and every occurrence is replaced; the name is upper-cased, so
        ' "Ciao {Nominativo}" with "Rossi" gives "Ciao ROSSI".
        Return Testo.Replace("{Nominativo}", Nominativo.ToUpper).Replace("{giorno_App}", Giorno).Replace("{ora_App}", Orario)
    End Function


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If MsgBox("Si vuole procedere con l'invio degli sms?", vbOKCancel, InfoLicenza.SoftwareName) = vbOK Then
            For Each checkedItem As Object In CheckedListBox1.CheckedItems

                ' Items are strings from Clienti.ToString, "name, phone, ore: H:MM", so the fields
                ' are found by position from the end, as the name may hold commas. Example:
                ' "ROSSI, MARIO, 333 12, ore: 9:05" gives "ROSSI, MARIO", "33312" after spaces are
                ' removed, and " 9:05".
                Dim campi() As String = checkedItem.ToString.Split(",")

                Dim Nominativo As String = String.Join(",", campi, 0, campi.Length - 2)
                ' The +39 prefix is always added, so "333 12" becomes "+3933312".
                Dim Telefono As String = String.Format("+39{0}", campi(campi.Length - 2).Replace(" ", ""))
                Dim Orario As String = campi(campi.Length - 1).Replace("ore: ", "")

                Try
                    Dim CorpoMessaggio As String = customTextFromPlaceholder(txtMessage.Text, Nominativo, DateTimePicker1.Value.ToShortDateString, Orario)

                    Dim SMSService As New PELREMEX_SMSSenderSoapClient
                    Dim DettaglioCodice As outputDettaglio = SMSService.SendSMS(PIVAAccountSms, PIVAAccountSms, Telefono, CorpoMessaggio, AccountSms, PasswordAccountSMS)
                    ' Only code 0 confirms sending; a refused message is told and the others still go.
                    If DettaglioCodice.codice <> 0 Then MsgBox("Non è stato possibile procedere all'invio a " & Nominativo & ". Dettaglio errore: " & DettaglioCodice.descrizione, vbCritical, InfoLicenza.SoftwareName)

                Catch ex As Exception
                    ' An exception ends the whole run, so the remaining checked clients get no
                    ' message; the credit is refreshed before leaving.
                    MsgBox("Non è stato possibile procedere all'invio. Dettaglio errore: " & ex.Message, vbCritical, InfoLicenza.SoftwareName)
                    CountSMSCredit()
                    Exit Sub
                End Try

            Next
        End If

        ' Refreshing shows the spent credit and disables the button once it reaches zero.
        CountSMSCredit()

    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        ' The counter is not clamped, so a 170-character text shows -10; an empty box hides it.
        Dim CaratteriRimanenti As Integer = 160 - txtMessage.TextLength

        If CaratteriRimanenti = 160 Then
            MessageLenght.Visible = False
        Else
            MessageLenght.Text = "Caratteri rimanenti: " & CaratteriRimanenti
            MessageLenght.Visible = True
        End If

    End Sub

    Private Sub InviaSMS_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        CheckedListBox1.Items.Clear()
        txtMessage.Text = ""

    End Sub
End Class

#Region "Classi di orientamento"
Public Class Clienti

    Public Property Nominativo As String
    Public Property GiornoAppuntamento As Date
    Public Property Telefono As String
    Public Property DescrizioneAppuntamento As String

    Public ReadOnly Property OrarioInizio As String
        Get
            ' Only the minute is padded, giving 9:05 or 14:30, the H:MM text the send loop reads
            ' back.
            Dim hour As String = DateAndTime.Hour(GiornoAppuntamento)
            Dim minute As String

            If DateAndTime.Minute(GiornoAppuntamento).ToString.Length = 1 Then
                minute = "0" & DateAndTime.Minute(GiornoAppuntamento)
            Else
                minute = DateAndTime.Minute(GiornoAppuntamento)
            End If

            Return hour & ":" & minute
        End Get
    End Property

    Public Overrides Function ToString() As String
        ' The send loop splits this text on commas from the end, so it relies on the phone and
        ' time holding no comma.
        Return String.Format("{0}, {1}, ore: {2}", Nominativo, Telefono, OrarioInizio)
    End Function
End Class
#End Region
