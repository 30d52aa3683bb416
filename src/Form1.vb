#Region "Imports"

Imports DevExpress.XtraScheduler
Imports System.IO
Imports DevExpress.Schedule
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Net

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports iPlanning.ServiceActivation

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Public Methods"

    ''' <summary>
    ''' The constructor prepares the scheduler before the form's Load handler runs, and Load then
    ''' checks the licence and fills the tables. The Try block below starts only after the splash
    ''' dialog has closed. Its steps run in order, so an exception skips every step after the one
    ''' that failed, and the user gets one critical message.
    ''' </summary>
    Public Sub New()
        InitializeComponent()


        ' Timer2 is started only when the network feature setting is on. Its Tick handler is not
        ' part of this class.
        If My.Settings.FunzionalitaRete Then
            Timer2.Start()
        End If


        ' An unset Date setting equals New Date (the minimum date). The first run therefore stores
        ' today's date without a time part, and Form1_Load adds 30 days to it to find when the
        ' trial ends.
        If My.Settings.DataPrimoAvvio = New Date Then
            My.Settings.DataPrimoAvvio = New Date(Date.Now.Year, (Date.Now.Month), Date.Now.Day)
        End If

        ' Timer1 gets a random interval from 2000 up to 4999 ms, because Random.Next excludes the
        ' upper bound. It is started before SplashScreen.ShowDialog, which blocks the constructor
        ' until the splash closes.
        Dim rnd As New Random
        Dim tempoMs As Integer = rnd.Next(2000, 5000)

        Timer1.Interval = tempoMs
        Timer1.Start()

        SplashScreen.ShowDialog()

        Try
            'default app settings on first load


            SplitContainer3.SplitterDistance = SplitContainer3.Panel1.Height + 10
            ' The scheduler opens on today's date whatever the saved view is.
            SchedulerControl.Start = DateTime.Today


            ' LoadDefaultSettings applies the saved view, time scale, work days and hours.
            ' LoadLabel then replaces the scheduler's labels and statuses with the rows read from
            ' the database.
            LoadDefaultSettings()

            LoadLabel()


            ' Grouping by date means columns are laid out per day rather than per resource.
            SchedulerControl.GroupType = SchedulerGroupType.Date

            ' With ResourceSharing off, each appointment is bound to a single resource.
            SchedulerStorage1.Appointments.ResourceSharing = False


            ' Each insert, change or delete in the scheduler storage is written back to the
            ' database at once by OnAppointmentChangedInsertedDeleted.
            AddHandler SchedulerStorage1.AppointmentsChanged, _
                New PersistentObjectsEventHandler(AddressOf OnAppointmentChangedInsertedDeleted)
            AddHandler SchedulerStorage1.AppointmentsInserted, _
                New PersistentObjectsEventHandler(AddressOf OnAppointmentChangedInsertedDeleted)
            AddHandler SchedulerStorage1.AppointmentsDeleted, _
                New PersistentObjectsEventHandler(AddressOf OnAppointmentChangedInsertedDeleted)
            ' RowUpdated lets AppointmentsTableAdapter_RowUpdated copy the database-generated ID
            ' into each newly inserted row.
            AddHandler AppointmentsTableAdapter.Adapter.RowUpdated, _
                New System.Data.OleDb.OleDbRowUpdatedEventHandler(AddressOf AppointmentsTableAdapter_RowUpdated)


        Catch ex As Exception
            MsgBox("Si è verificato un errore grave. Maggiori Info: " & ex.Message, MsgBoxStyle.Critical, InfoLicenza.SoftwareName)
        End Try


    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Each Select below compares the setting text with fixed Italian labels, which are the same
    ''' strings the ribbon editors store in BarSettaVisualizzazione and BarSettaIntervallo. A value
    ''' that matches no Case leaves the control's current setting unchanged.
    ''' </summary>
    Private Sub LoadDefaultSettings()

        'Impostazioni di visualizzazione

        Select Case My.Settings.SetDefaultView

            Case "Agenda"
                SchedulerControl.ActiveViewType = SchedulerViewType.Agenda

            Case "Giorno"
                SchedulerControl.ActiveViewType = SchedulerViewType.Day

            Case "Settimana Piena"
                SchedulerControl.ActiveViewType = SchedulerViewType.FullWeek

            Case "Mese"
                SchedulerControl.ActiveViewType = SchedulerViewType.Month

            Case "Timeline"
                SchedulerControl.ActiveViewType = SchedulerViewType.Timeline

            Case "Settimana"
                SchedulerControl.ActiveViewType = SchedulerViewType.Week

            Case "Settimana lavorativa"
                SchedulerControl.ActiveViewType = SchedulerViewType.WorkWeek

        End Select

        'Impostazioni di scala temporale

        Select Case My.Settings.SetDefaultTimeScale

            ' The time scale is set only on the Day, Full Week and Work Week views. For example,
            ' "15 minuti" gives each of these views 15-minute rows.
            Case "5 minuti"
                SchedulerControl.DayView.TimeScale = New TimeSpan(0, 5, 0)
                SchedulerControl.FullWeekView.TimeScale = New TimeSpan(0, 5, 0)
                SchedulerControl.WorkWeekView.TimeScale = New TimeSpan(0, 5, 0)

            Case "6 minuti"
                SchedulerControl.DayView.TimeScale = New TimeSpan(0, 6, 0)
                SchedulerControl.FullWeekView.TimeScale = New TimeSpan(0, 6, 0)
                SchedulerControl.WorkWeekView.TimeScale = New TimeSpan(0, 6, 0)

            Case "10 minuti"
                SchedulerControl.DayView.TimeScale = New TimeSpan(0, 10, 0)
                SchedulerControl.FullWeekView.TimeScale = New TimeSpan(0, 10, 0)
                SchedulerControl.WorkWeekView.TimeScale = New TimeSpan(0, 10, 0)

            Case "15 minuti"
                SchedulerControl.DayView.TimeScale = New TimeSpan(0, 15, 0)
                SchedulerControl.FullWeekView.TimeScale = New TimeSpan(0, 15, 0)
                SchedulerControl.WorkWeekView.TimeScale = New TimeSpan(0, 15, 0)

            Case "30 minuti"
                SchedulerControl.DayView.TimeScale = New TimeSpan(0, 30, 0)
                SchedulerControl.FullWeekView.TimeScale = New TimeSpan(0, 30, 0)
                SchedulerControl.WorkWeekView.TimeScale = New TimeSpan(0, 30, 0)

            Case "60 minuti"
                SchedulerControl.DayView.TimeScale = New TimeSpan(0, 60, 0)
                SchedulerControl.FullWeekView.TimeScale = New TimeSpan(0, 60, 0)
                SchedulerControl.WorkWeekView.TimeScale = New TimeSpan(0, 60, 0)

        End Select

        'altre impostazioni

        SchedulerControl.WorkDays.BeginUpdate()
        ' The day list is cleared, and then each day whose Visualizza setting is True is added.
        ' BeginUpdate/EndUpdate group these changes into one update of the control. If no day
        ' setting is True, WorkDays stays empty.
        SchedulerControl.WorkDays.Clear()

        If My.Settings.VisualizzaLunedi Then SchedulerControl.WorkDays.Add(WeekDays.Monday)

        If My.Settings.VisualizzaMartedi Then SchedulerControl.WorkDays.Add(WeekDays.Tuesday)

        If My.Settings.VisualizzaMercoledi Then SchedulerControl.WorkDays.Add(WeekDays.Wednesday)

        If My.Settings.VisualizzaGiovedi Then SchedulerControl.WorkDays.Add(WeekDays.Thursday)

        If My.Settings.VisualizzaVenerdi Then SchedulerControl.WorkDays.Add(WeekDays.Friday)

        If My.Settings.VisualizzaSabato Then SchedulerControl.WorkDays.Add(WeekDays.Saturday)

        If My.Settings.VisualizzaDomenica Then SchedulerControl.WorkDays.Add(WeekDays.Sunday)


        SchedulerControl.WorkDays.EndUpdate()

        ' Working hours come from StartHourWork and EndHourWork and go to the same three views
        ' that get the time scale.
        SchedulerControl.DayView.WorkTime.Start = My.Settings.StartHourWork
        SchedulerControl.FullWeekView.WorkTime.Start = My.Settings.StartHourWork
        SchedulerControl.WorkWeekView.WorkTime.Start = My.Settings.StartHourWork

        SchedulerControl.DayView.WorkTime.End = My.Settings.EndHourWork
        SchedulerControl.FullWeekView.WorkTime.End = My.Settings.EndHourWork
        SchedulerControl.WorkWeekView.WorkTime.End = My.Settings.EndHourWork

        ' When ViewOnlyWorkHours is on, the visible range equals the working hours. Otherwise the
        ' views show a fixed range from 07:00 to 23:00. Either way, the ribbon switch is set to
        ' match.
        If My.Settings.ViewOnlyWorkHours = True Then
            SchedulerControl.DayView.VisibleTime.Start = My.Settings.StartHourWork
            SchedulerControl.FullWeekView.VisibleTime.Start = My.Settings.StartHourWork
            SchedulerControl.WorkWeekView.VisibleTime.Start = My.Settings.StartHourWork

            SchedulerControl.DayView.VisibleTime.End = My.Settings.EndHourWork
            SchedulerControl.FullWeekView.VisibleTime.End = My.Settings.EndHourWork
            SchedulerControl.WorkWeekView.VisibleTime.End = My.Settings.EndHourWork
            SwitchShowWorkTimeOnlyItem1.Checked = True
        Else
            SchedulerControl.DayView.VisibleTime.Start = New TimeSpan(7, 0, 0)
            SchedulerControl.FullWeekView.VisibleTime.Start = New TimeSpan(7, 0, 0)
            SchedulerControl.WorkWeekView.VisibleTime.Start = New TimeSpan(7, 0, 0)

            SchedulerControl.DayView.VisibleTime.End = New TimeSpan(23, 0, 0)
            SchedulerControl.FullWeekView.VisibleTime.End = New TimeSpan(23, 0, 0)
            SchedulerControl.WorkWeekView.VisibleTime.End = New TimeSpan(23, 0, 0)
            SwitchShowWorkTimeOnlyItem1.Checked = False
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The licence holder name and number are cleared and saved first, so they hold values
            ' only when a valid key file verifies below. Attivo is not reset here, so when no key
            ' file exists, the value stored from earlier runs decides the trial check.
            My.Settings.NomeLicenzatario = ""
            My.Settings.NumeroLicenza = ""
            My.Settings.Save()

            ' The key file is looked for in the user's roaming application data folder.
            Dim pathToKey As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\KeyiPlanning.xml"

            If FileIO.FileSystem.FileExists(pathToKey) Then

                ' RSACryptoServiceProvider opens the RSA key held in the named CSP container
                ' "Key_XML". That key is passed to SharedClass.VerifyXml to check the document.
                Dim cspParams As New CspParameters()
                cspParams.KeyContainerName = "Key_XML"

                Dim Verify As New RSACryptoServiceProvider(cspParams)

                Dim MachineID As String

                '//loading a document
                Dim NumERootElement As XmlDocument = New XmlDocument()
                ' Whitespace is kept as it is in the file, so the document passed to VerifyXml is
                ' exactly what was loaded.
                NumERootElement.PreserveWhitespace = True
                NumERootElement.Load(pathToKey)

                ' If any of the three nodes is missing, an exception is raised when its InnerText
                ' is read. The empty Catch below swallows it, and the window title is then not set
                ' by this block.
                Dim LicensorElement As XmlNode = NumERootElement.SelectSingleNode("DefinitionKeys/IDKeyMachine")
                MachineID = LicensorElement.InnerText

                Dim NumberElement As XmlNode = NumERootElement.SelectSingleNode("DefinitionKeys/IDKeys")
                Dim LicensorNameElement As XmlNode = NumERootElement.SelectSingleNode("DefinitionKeys/KeyName")


                ' When the stored machine ID differs from SharedClass.GetUniqueID, the product is
                ' marked inactive. Return then leaves Form1_Load entirely, so the trial check,
                ' update check and table loading below do not run in this case.
                If MachineID <> SharedClass.GetUniqueID Then
                    My.Settings.Attivo = False
                    LabelNomeSoftware.Text = InfoLicenza.SoftwareName & " v." & InfoLicenza.Versione.ToString & " Versione di valutazione"
                    Return
                End If

                Dim IsValid As Boolean

                'Check signature
                IsValid = SharedClass.VerifyXml(NumERootElement, Verify)


                ' Only a verified signature activates the product, hides the purchase button and
                ' stores the licence holder name and number from the XML.
                If IsValid Then
                    My.Settings.Attivo = True
                    ButtonAcquista.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    LabelNomeSoftware.Text = InfoLicenza.SoftwareName & " v." & InfoLicenza.Versione.ToString & " Prodotto attivato"
                    My.Settings.NomeLicenzatario = LicensorNameElement.InnerText
                    My.Settings.NumeroLicenza = NumberElement.InnerText
                    My.Settings.Save()

                Else
                    My.Settings.Attivo = False
                    LabelNomeSoftware.Text = InfoLicenza.SoftwareName & " v." & InfoLicenza.Versione.ToString & " Versione di valutazione"
                End If
            Else
                LabelNomeSoftware.Text = InfoLicenza.SoftwareName & " v." & InfoLicenza.Versione.ToString & " Versione di valutazione"
            End If


        Catch ex As Exception

        End Try

        Try

            ' The trial ends when either limit is reached. The first limit is a
            ' LimiteDiInserimentoRaggiunto count of 80 or more. The second is today reaching 30
            ' days after DataPrimoAvvio. For example, a first start on 1 March ends the trial from
            ' 31 March onward.
            If My.Settings.Attivo = False Then
                Dim DataScad As Date = My.Settings.DataPrimoAvvio.AddDays(30)

                If My.Settings.LimiteDiInserimentoRaggiunto >= 80 _
                    Or
                    DataScad <= Date.Today Then

                    MsgBox("La versione di prova è terminata." & vbCrLf &
                           "E' necessario acquistare una licenza d'uso. " & vbCrLf &
                           "Se si desidera procedere all'acquisto scrivere una mail a info@agenda-vendor.example.",
                    MsgBoxStyle.Critical, InfoLicenza.SoftwareName)
                    LabelNomeSoftware.Text = InfoLicenza.SoftwareName & " v." & InfoLicenza.Versione.ToString &
                        " Versione di valutazione terminata. E'necessario acquistare una licenza d'uso"
                    ' When the trial has expired, the scheduler and the SMS button are disabled,
                    ' and the form stays open in that state.
                    SchedulerControl.Enabled = False
                    BarButtonSms.Enabled = False

                End If
            End If


        Catch ex As Exception

        End Try

        ' The update check runs only for activated copies. Any failure of the service call is
        ' ignored, and no balloon is shown.
        If My.Settings.Attivo = True Then
            Try
                Dim activationService As ServiceActivationSoapClient = New ServiceActivationSoapClient
                resultAggiornamentiDisponibili = activationService.LastVersionAvailable(InfoLicenza.SoftwareName, InfoLicenza.Versione.ToString)
                If resultAggiornamentiDisponibili.IsNewVersionAvailable Then

                    ' A tray balloon announces the new version for 10000 ms. Clicking it calls
                    ' Notify_Click, which reads the result stored in
                    ' resultAggiornamentiDisponibili.
                    Dim appIcon As New NotifyIcon
                    appIcon.Icon = New Icon(Application.StartupPath() & "\Ico.ico")
                    appIcon.BalloonTipTitle = "Aggiornamenti disponibili"
                    appIcon.BalloonTipText = String.Format("E' disponibile un aggiornamento. Fare clic per aggiornare {0} alla versione {1}", InfoLicenza.SoftwareName, resultAggiornamentiDisponibili.NewAvailableVersione)
                    appIcon.Visible = True
                    appIcon.ShowBalloonTip(10000)
                    AddHandler appIcon.BalloonTipClicked, AddressOf Notify_Click

                End If

            Catch

            End Try
        End If

        Try 'carico le tabelle

            ' Resources are filled before Appointments. If either Fill fails, the user is told
            ' that the database could not be reached.
            ResourcesTableAdapter.Fill(IPlanningDBDataSet.Resources)

            AppointmentsTableAdapter.Fill(IPlanningDBDataSet.Appointments)


        Catch ex As Exception
            MsgBox("iPlanning non è riuscito a connettersi al DB. Se è stato appena configurato il DB è necessario riavviare l'applicazione. Se si desidera cambiare il DB di riferimento fare clic su Impostazioni", MsgBoxStyle.Information, InfoLicenza.SoftwareName)

        End Try

    End Sub

    ''' <summary>
    ''' This field holds the last reply from LastVersionAvailable, which Notify_Click uses for the
    ''' download link. It starts as a new instance rather than Nothing.
    ''' </summary>
    Private resultAggiornamentiDisponibili As New ResultAvailableLastVersion

    Private Sub Notify_Click()
        ' The folder dialog's result is not checked. A cancelled dialog leaves SelectedPath empty,
        ' which is handled below.
        Dim OutputFolderDialog As New FolderBrowserDialog With {.Description = "Seleziona la directory in cui salvare il file di aggiornamento"}
        OutputFolderDialog.ShowDialog()
        Dim NewPath As String = OutputFolderDialog.SelectedPath
        Try

            ' The file name is the last segment of the link after "/". For example,
            ' "a/b/Setup.exe" gives "Setup.exe".
            Dim NomeFile As String = (resultAggiornamentiDisponibili.LinkDownload.Split(New Char() {"/"c})(resultAggiornamentiDisponibili.LinkDownload.Split(New Char() {"/"c}).Length - 1))



            ' An empty path, as after a cancelled dialog, stops the method before any download
            ' starts.
            If String.IsNullOrEmpty(NewPath) Then
                Exit Sub
            End If

            Dim client As New System.Net.WebClient
            ' DownloadFileAsync returns at once. Progress and the final result arrive through the
            ' two handlers attached below, which update the status strip.
            client.DownloadFileAsync(New Uri(resultAggiornamentiDisponibili.LinkDownload), NewPath & String.Format("\{0}", NomeFile))
            ToolStripProgressBar1.Visible = True
            StatusLabelAggiornamenti.Visible = True
            StatusLabelAggiornamenti.Text = "Download aggiornamenti in corso..."

            AddHandler client.DownloadProgressChanged, AddressOf DownloadProgressChanged
            AddHandler client.DownloadFileCompleted, AddressOf DownloadCompleted

        Catch ex As Exception
            MsgBox("Non è stato possibile scaricare il file di aggiornamento. E' possibile che si sia verificato un problema di rete. Se il problema persiste contattare il supporto tecnico all'indirizzo " & InfoLicenza.EmailSupport, MsgBoxStyle.Critical, InfoLicenza.SoftwareName)
            StatusLabelAggiornamenti.Visible = True
            StatusLabelAggiornamenti.Text = "Download aggiornamenti non riusciti"
        End Try

    End Sub

    Private Sub DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        ' ProgressPercentage runs from 0 to 100, which fits the progress bar's range.
        ToolStripProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        ' An error or a cancellation only updates the status text, and no balloon is shown.
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            StatusLabelAggiornamenti.Visible = True
            StatusLabelAggiornamenti.Text = "Download aggiornamenti non riusciti"
            Exit Sub
        End If
        Dim appIcon As New NotifyIcon
        appIcon.BalloonTipTitle = "Aggiornamento scaricato"
        appIcon.BalloonTipText = String.Format("L'aggiornamento è stato scaricato correttamente. Chiudere {0} e procedere all'installazione del file appena scaricato. Se necessario, disinstallare la versione precedente da Installazione Applicazioni del Pannello di controllo", My.Application.Info.Title)
        appIcon.Visible = True
        appIcon.Icon = New Icon(Application.StartupPath() & "\Ico.ico")
        appIcon.ShowBalloonTip(10000)
        StatusLabelAggiornamenti.Visible = True
        StatusLabelAggiornamenti.Text = "Download completato"
    End Sub

    ''' <summary>
    ''' Every storage event writes all pending Appointments changes in the DataSet through the
    ''' adapter. AcceptChanges then marks every row as unchanged, so the same edits are not sent
    ''' again on the next event.
    ''' </summary>
    Private Sub OnAppointmentChangedInsertedDeleted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs)
        Me.AppointmentsTableAdapter.Update(Me.IPlanningDBDataSet)
        Me.IPlanningDBDataSet.AcceptChanges()
    End Sub

    Private Sub AppointmentsTableAdapter_RowUpdated( _
            ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)

        ' Only inserts that succeeded go on. Updates, deletes and failed rows keep their IDs as
        ' they are.
        If e.Status <> UpdateStatus.Continue OrElse _
            e.StatementType <> StatementType.Insert Then _
        Return

        Dim value As Integer = 0

        ' SELECT @@IDENTITY runs on the adapter's own connection while the update is in progress.
        ' It returns the last autonumber generated on that connection, which is the ID of the row
        ' just inserted.
        Using identityCmd As New System.Data.OleDb.OleDbCommand( _
        "SELECT @@IDENTITY", AppointmentsTableAdapter.Connection)

            value = DirectCast(identityCmd.ExecuteScalar(), Integer)

        End Using
        ' Writing the ID back keeps the in-memory row's key equal to the database key, so later
        ' updates and deletes of that appointment find it.
        e.Row("ID") = value
    End Sub

    ''' <summary>
    ''' The Label and Status tables are read into CustomLabel lists, which then replace the
    ''' scheduler's label and status collections. Clear removes the existing entries first, so only
    ''' database rows remain. The database ID becomes each entry's ID.
    ''' </summary>
    Private Sub LoadLabel()
        Dim Listacolori As New List(Of CustomLabel)

        Dim ReaderColori As System.Data.OleDb.OleDbDataReader = SharedClass.GetReaderFromDB("Select id, Descrizione, Colore FROM Label Order By id")

        Do While ReaderColori.Read = True


            Dim Temp As New CustomLabel
            Temp.ID = ReaderColori("id")
            Temp.Descrizione = ReaderColori("Descrizione").ToString
            ' A stored "Color." prefix is removed so that Color.FromName gets a bare name, for
            ' example "Color.Red" becomes "Red". A name that is not a known colour gives a colour
            ' whose ARGB value is zero.
            Temp.Colore = ReaderColori("Colore").ToString.Replace("Color.", "")

            Listacolori.Add(Temp)

        Loop
        ReaderColori.Close()

        Dim Labelcollection As IAppointmentLabelStorage = SchedulerControl.DataStorage.Appointments.Labels
        Labelcollection.Clear()
        For i = 0 To Listacolori.Count - 1

            Dim newLabel As IAppointmentLabel = Labelcollection.CreateNewLabel(Listacolori(i).ID, Listacolori(i).Descrizione, Listacolori(i).Descrizione)
            newLabel.SetColor(System.Drawing.Color.FromName(Listacolori(i).Colore))
            Labelcollection.Add(newLabel)

        Next

        Dim ListaStatus As New List(Of CustomLabel)

        ' The Status query has no ORDER BY, so the statuses are added in the order the database
        ' returns them.
        Dim ReaderStatus As System.Data.OleDb.OleDbDataReader = SharedClass.GetReaderFromDB("Select ID, DescrizioneStatus, Colore FROM Status")

        Do While ReaderStatus.Read = True


            Dim Temp As New CustomLabel
            Temp.ID = ReaderStatus("ID")
            Temp.Descrizione = ReaderStatus("DescrizioneStatus").ToString
            Temp.Colore = ReaderStatus("Colore").ToString.Replace("Color.", "")

            ListaStatus.Add(Temp)

        Loop
        ReaderStatus.Close()

        Dim Statuscollection As IAppointmentStatusStorage = SchedulerControl.DataStorage.Appointments.Statuses
        Statuscollection.Clear()
        For i = 0 To ListaStatus.Count - 1

            Dim newstatus As AppointmentStatus = Statuscollection.CreateNewStatus(ListaStatus(i).ID, ListaStatus(i).Descrizione, ListaStatus(i).Descrizione)
            newstatus.SetBrush(New SolidBrush(System.Drawing.Color.FromName(ListaStatus(i).Colore)))
            Statuscollection.Add(newstatus)

        Next


    End Sub

    ''' <summary>
    ''' The scheduler's own editor is replaced with OutlookAppointmentForm. Setting Handled to True
    ''' tells the scheduler to use the dialog result given here. The Finally block disposes of the
    ''' form even if ShowDialog throws.
    ''' </summary>
    Private Sub SchedulerControl_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs)
        Dim scheduler As SchedulerControl = DirectCast(sender, SchedulerControl)
        Dim apt As Appointment = e.Appointment

        Dim appointmentForm As OutlookAppointmentForm = New OutlookAppointmentForm(scheduler, apt, e.OpenRecurrenceForm)
        Dim risultato As DialogResult
        Try


            risultato = appointmentForm.ShowDialog()
            e.DialogResult = risultato
            e.Handled = True

        Finally
            appointmentForm.Dispose()
        End Try
    End Sub

#End Region

#Region "Handles"

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Credit.ShowDialog()
    End Sub


    ''' <summary>
    ''' Each day check box only stores its setting. The scheduler's WorkDays is not changed here,
    ''' because LoadDefaultSettings reads these values when the form is constructed.
    ''' </summary>
    Private Sub BarCheckLunedi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckLunedi.ItemClick
        My.Settings.VisualizzaLunedi = BarCheckLunedi.Checked
    End Sub

    Private Sub BarCheckMartedi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckMartedi.ItemClick
        My.Settings.VisualizzaMartedi = BarCheckMartedi.Checked
    End Sub

    Private Sub BarCheckMercoledi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckMercoledi.ItemClick
        My.Settings.VisualizzaMercoledi = BarCheckMercoledi.Checked
    End Sub

    Private Sub BarCheckGiovedi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckGiovedi.ItemClick
        My.Settings.VisualizzaGiovedi = BarCheckGiovedi.Checked
    End Sub

    Private Sub BarCheckVenerdi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckVenerdi.ItemClick
        My.Settings.VisualizzaVenerdi = BarCheckVenerdi.Checked
    End Sub

    Private Sub BarCheckSabato_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckSabato.ItemClick
        My.Settings.VisualizzaSabato = BarCheckSabato.Checked
    End Sub

    Private Sub BarCheckDomenica_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckDomenica.ItemClick
        My.Settings.VisualizzaDomenica = BarCheckDomenica.Checked
    End Sub

    Private Sub BarSettaIntervallo_EditValueChanged(sender As Object, e As EventArgs) Handles BarSettaIntervallo.EditValueChanged
        ' The stored text must match one of the Case labels in LoadDefaultSettings, such as "15
        ' minuti", or the saved scale is ignored.
        My.Settings.SetDefaultTimeScale = CStr(BarSettaIntervallo.EditValue)
    End Sub

    Private Sub BarSettaVisualizzazione_EditValueChanged(sender As Object, e As EventArgs) Handles BarSettaVisualizzazione.EditValueChanged
        ' As with the time scale, only the exact view names in LoadDefaultSettings, such as
        ' "Mese", select a view.
        My.Settings.SetDefaultView = CStr(BarSettaVisualizzazione.EditValue)
    End Sub


    Private Sub BarEditStartHour_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditStartHour.EditValueChanged
        ' The current setting is kept as a fallback. For example, an edit value of 08:30 gives a
        ' TimeOfDay of 08:30:00. If CDate fails, the Finally block writes back the old value, so
        ' the setting is unchanged.
        Dim StartTimeSpan As TimeSpan = My.Settings.StartHourWork
        Try
            Dim StartDateTime As Date = Nothing

            StartDateTime = CDate(BarEditStartHour.EditValue)
            StartTimeSpan = StartDateTime.TimeOfDay

            My.Settings.StartHourWork = StartTimeSpan
        Catch ex As Exception

        Finally
            My.Settings.StartHourWork = StartTimeSpan
        End Try
    End Sub

#End Region


End Class
