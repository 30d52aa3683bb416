''' <summary>SMS reminders through the gateway stand-in: to a day's appointments, to one client, the settings.</summary>
<Collection("Services")>
Public Class SmsTests
    ''' <summary>
    ''' Shared across the collection; it sets the account credit and reports the messages sent.
    ''' </summary>
    Private ReadOnly services As ServicesFixture

    ''' <summary>
    ''' Each test resets the settings, selects the "studio" account and sets a template using the
    ''' name, day and time placeholders. The expected texts below follow from that template.
    ''' </summary>
    Public Sub New(services As ServicesFixture)
        Me.services = services
        My.Settings.Reset()
        ServicesFixture.UseAccount("studio")
        My.Settings.MessageText = "Gentile {Nominativo}, appuntamento il {giorno_App} alle {ora_App}"
    End Sub

    <Fact>
    Public Sub InviaSmsSendsOneMessagePerCheckedAppointmentOfTheDay()
        services.SetCredit(20)
        Dim day = Date.Today.AddDays(1)
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' The space inside this number is removed on sending: "333 1112222" goes out as
            ' +393331112222.
            db.AddAppointment("Mario Rossi", day.AddHours(9).AddMinutes(5), mobile:="333 1112222")
            db.AddAppointment("Anna Bianchi", day.AddHours(15.5), mobile:="3474445555")
            ' The comma in the subject is kept, and the name is upper-cased in the text.
            db.AddAppointment("Verdi, Luca", day.AddHours(17), mobile:="3201112222")
            db.AddAppointment("Neri Ugo", day.AddHours(18))
            ' With a null mobile number this appointment is still listed and checked, but sending
            ' to it fails with "+39" and nothing after it.
            db.Execute("UPDATE Appointments SET Cellulare = NULL WHERE Subject = 'Neri Ugo'")
            ' This appointment is on the next day, so only four of the five are listed for the
            ' chosen date.
            db.AddAppointment("Altro giorno", day.AddDays(1).AddHours(9), mobile:="3209998888")
            Using sms As New InviaSMS()
                sms.Show()
                sms.DateTimePicker1.Value = day
                ' Setting the date lists that day's four appointments, all checked by default.
                Assert.Equal(4, sms.CheckedListBox1.CheckedItems.Count)
                Assert.Equal("Numero SMS disponibili: 20", sms.NrCrediti.Text)
                sms.Button1.PerformClick()
                ' Credit drops from 20 to 17: three messages are sent, and the failed one costs
                ' nothing.
                Assert.Equal("Numero SMS disponibili: 17", sms.NrCrediti.Text)
            End Using
            ' A failure for one recipient is reported by name, and sending continues with the
            ' others.
            Assert.Equal("Non è stato possibile procedere all'invio a Neri Ugo. Dettaglio errore: Numero di destinazione non valido: +39", dialogs.Messages.Last())
        End Using
        ' Each sent entry holds the number, a tab and the text, in the order the appointments
        ' start.
        Dim sent = services.SentMessages()
        Assert.Equal(3, sent.Length)
        ' Messages from this form have two spaces before the time for both one-digit and two-digit
        ' hours. The single-client form checked later uses one space.
        Assert.Contains($"+393331112222{vbTab}Gentile MARIO ROSSI, appuntamento il {day.ToShortDateString()} alle  9:05", sent(0))
        Assert.Contains($"+393474445555{vbTab}Gentile ANNA BIANCHI, appuntamento il {day.ToShortDateString()} alle  15:30", sent(1))
        Assert.Contains($"+393201112222{vbTab}Gentile VERDI, LUCA, appuntamento il {day.ToShortDateString()} alle  17:00", sent(2))
    End Sub

    <Fact>
    Public Sub InviaSmsListsTodaysAppointmentsEachTimeItIsOpened()
        services.SetCredit(3)
        Using db As New TestDatabase(), dialogs As New Dialogs()
            db.AddAppointment("Mario Rossi", Date.Today.AddHours(23), mobile:="3331112222")
            ' The form is opened twice from the main window. The same appointment must be listed
            ' once each time, so the list is neither carried over nor doubled.
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Dim listed As New List(Of String)
                For Each opening In {1, 2}
                    ' The handler is registered again before each click because each opening needs
                    ' its own answer.
                    dialogs.OnForm(Of InviaSMS)(
                        Sub(sms)
                            listed.AddRange(sms.CheckedListBox1.CheckedItems.Cast(Of String)())
                            sms.Close()
                        End Sub)
                    main.BarButtonSms.PerformClick()
                Next
                Assert.Equal({"Mario Rossi, 3331112222, ore: 23:00", "Mario Rossi, 3331112222, ore: 23:00"}, listed)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SendingIsDisabledWithoutCreditOrAccess()
        ' With zero credit the send button is disabled. Under an unknown account the credit line
        ' shows the access error and the button is also disabled.
        services.SetCredit(0)
        Using db As New TestDatabase(), dialogs As New Dialogs()
            Using sms As New InviaSMS()
                sms.Show()
                Assert.Equal("Numero SMS disponibili: 0", sms.NrCrediti.Text)
                Assert.False(sms.Button1.Enabled)
            End Using
            ServicesFixture.UseAccount("sconosciuto")
            Using sms As New InviaSMSFromAppointment("Mario Rossi", "3331112222", Date.Today, Date.Now)
                sms.Show()
                Assert.Equal("Impossibile accedere al servizio Web SMS", sms.NrCrediti.Text)
                Assert.False(sms.Button1.Enabled)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentFormSendsTheReminderToItsClient()
        services.SetCredit(5)
        Dim start = Date.Today.AddDays(2).AddHours(11)
        Using db As New TestDatabase(), dialogs As New Dialogs()
            db.AddAppointment("Mario Rossi", start, mobile:="3331112222")
            My.Settings.SetDefaultView = "Agenda"
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Dim title = ""
                ' Both handlers are registered before the editor opens. The editor's SMS button
                ' opens the send form, whose handler records its title, sends and closes; the
                ' editor is then cancelled.
                dialogs.OnForm(Of OutlookAppointmentForm)(
                    Sub(editor)
                        editor.btnInviaSMS.PerformClick()
                        editor.btnAnnulla.PerformClick()
                    End Sub)
                dialogs.OnForm(Of InviaSMSFromAppointment)(
                    Sub(sms)
                        title = sms.Label4.Text
                        sms.Button1.PerformClick()
                        sms.Close()
                    End Sub)
                ' Opens the editor for the only appointment loaded into the storage.
                main.SchedulerControl.ShowEditAppointmentForm(main.SchedulerStorage1.Appointments.Items.Single())
                Assert.Equal("Invia SMS a: MARIO ROSSI", title)
            End Using
            Assert.Equal("SMS inviato correttamente", dialogs.Messages.Last())
            ' The number "12" is sent as "+3912" and refused, so this send adds an error message
            ' and nothing to the sent list, as Single below proves.
            Using sms As New InviaSMSFromAppointment("Anna Bianchi", "12", start, start)
                sms.Show()
                sms.Button1.PerformClick()
            End Using
            Assert.Equal("Non è stato possibile procedere all'invio dell'SMS. Dettaglio errore: Numero di destinazione non valido: +3912", dialogs.Messages.Last())
        End Using
        ' This form writes the time as ToShortTimeString gives it, after a single space.
        Assert.Contains($"+393331112222{vbTab}Gentile MARIO ROSSI, appuntamento il {start.ToShortDateString()} alle {start.ToShortTimeString()}", services.SentMessages().Single())
    End Sub

    <Fact>
    Public Sub SmsSettingsAreSaved()
        Using settings As New SettingsSMS()
            settings.Show()
            settings.TxtUsername.Text = "nuovo"
            settings.TxtPassword.Text = "parola"
            settings.TxtSender.Text = "11122233344"
            settings.TxtMessage.Text = "Promemoria per {Nominativo}"
            ' Reload below proves the four values were saved, not just held in memory.
            settings.ButtonSalva.PerformClick()
        End Using
        My.Settings.Reload()
        Assert.Equal({"nuovo", "parola", "11122233344", "Promemoria per {Nominativo}"},
                     {My.Settings.SMSServiceUsername, My.Settings.SMSServicePassword, My.Settings.SMSServiceSender, My.Settings.MessageText})
    End Sub

End Class
