Imports DevExpress.XtraScheduler

''' <summary>
''' The appointment editor that Form1 opens from the scheduler, for a new appointment or one already saved.
''' </summary>
Public Class OutlookAppointmentForm

    ''' <summary>
    ''' The scheduler whose storage decides whether the appointment counts as new, and which
    ''' receives it on save.
    ''' </summary>
    Private ReadOnly _control As SchedulerControl
    ''' <summary>
    ''' The form writes straight into this object, so the caller's appointment changes as soon as
    ''' Salva is pressed.
    ''' </summary>
    Private ReadOnly _appointment As Appointment
    ''' <summary>
    ''' Reminder lead times, aligned with cbReminder's items. Index 0 means no reminder and index i
    ''' maps to _avvisi(i); for example, index 3 gives 30 minutes. The array and the combo box items
    ''' must keep the same order.
    ''' </summary>
    Private ReadOnly _avvisi() As TimeSpan = {TimeSpan.Zero, TimeSpan.FromMinutes(5), TimeSpan.FromMinutes(15), TimeSpan.FromMinutes(30),
        TimeSpan.FromHours(1), TimeSpan.FromHours(2), TimeSpan.FromDays(1)}

    ''' <summary>
    ''' The control and the appointment are kept after InitializeComponent and are read again on
    ''' load and on save.
    ''' </summary>
    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment, ByVal openRecurrenceForm As Boolean)
        InitializeComponent()
        _control = control
        _appointment = apt
    End Sub

    ''' <summary>
    ''' A new appointment is not in the storage until it is saved.
    ''' </summary>
    Private ReadOnly Property IsNew As Boolean
        Get
            ' Membership is tested against the storage's own item list, so the answer turns False
            ' once btnSalva has added the appointment. Save reads it before adding.
            Return Not _control.DataStorage.Appointments.Items.Contains(_appointment)
        End Get
    End Property

    Private Sub OutlookAppointmentForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim storage As SchedulerStorage = _control.DataStorage
        cbLabel.DisplayMember = "DisplayName"
        cbLabel.ValueMember = "Id"
        cbLabel.DataSource = storage.Appointments.Labels.ToList()
        cbStatus.DisplayMember = "DisplayName"
        cbStatus.ValueMember = "Id"
        cbStatus.DataSource = storage.Appointments.Statuses.ToList()
        cbResource.DisplayMember = "Caption"
        cbResource.ValueMember = "Id"
        ' A caption-only resource heads the list so that an appointment can be left without a
        ' resource; choosing it saves that placeholder's Id.
        cbResource.DataSource = {New Resource With {.Caption = "(nessuna)"}}.Concat(storage.Resources.Items).ToList()

        With _appointment
            txtSubject.Text = .Subject
            txtLocation.Text = .Location
            txtDescription.Text = .Description
            ' Date pickers get only the date and time pickers the full value. Save rebuilds each
            ' moment from the date of one picker and the time of the other.
            dtStartDate.Value = .Start.Date
            dtStartTime.Value = .Start
            dtEndDate.Value = .End.Date
            dtEndTime.Value = .End
            chkAllDay.Checked = .AllDay
            If .LabelKey IsNot Nothing Then cbLabel.SelectedValue = .LabelKey
            If .StatusKey IsNot Nothing Then cbStatus.SelectedValue = .StatusKey
            If .ResourceId IsNot Nothing Then cbResource.SelectedValue = .ResourceId
            ' IndexOf returns -1 for a lead time missing from _avvisi, and Math.Max turns that
            ' into 0. A 10-minute reminder therefore shows as none, and saving clears it.
            cbReminder.SelectedIndex = If(.HasReminder, Math.Max(0, Array.IndexOf(_avvisi, .Reminder.TimeBeforeStart)), 0)
            ' CStr turns a custom field that holds Nothing into an empty string, so unset contact
            ' fields show blank.
            txtCellulare.Text = CStr(.CustomFields("Cellulare"))
            txtAbitazione.Text = CStr(.CustomFields("Abitazione"))
            txtAltroContatto.Text = CStr(.CustomFields("AltroContatto"))
            txtPromemoria.Text = CStr(.CustomFields("Promemoria"))
        End With
        ' Delete is offered only for an appointment already in storage.
        btnElimina.Enabled = Not IsNew
    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        ' Read before any edit because the Add below must run only for appointments not yet
        ' stored.
        Dim nuovo As Boolean = IsNew
        With _appointment
            ' BeginUpdate and EndUpdate group all the field writes into a single change of the
            ' appointment.
            .BeginUpdate()
            .Subject = txtSubject.Text
            .Location = txtLocation.Text
            .Description = txtDescription.Text
            ' The day comes from the date picker and the time of day from the time picker; day D
            ' and time 14:30 give D at 14:30.
            .Start = dtStartDate.Value.Date + dtStartTime.Value.TimeOfDay
            .End = dtEndDate.Value.Date + dtEndTime.Value.TimeOfDay
            .AllDay = chkAllDay.Checked
            .LabelKey = cbLabel.SelectedValue
            .StatusKey = cbStatus.SelectedValue
            .ResourceId = cbResource.SelectedValue
            .HasReminder = cbReminder.SelectedIndex > 0
            ' Set only when a reminder is on, because HasReminder has just been assigned from the
            ' combo box.
            If .HasReminder Then .Reminder.TimeBeforeStart = _avvisi(cbReminder.SelectedIndex)
            .CustomFields("Cellulare") = txtCellulare.Text
            .CustomFields("Abitazione") = txtAbitazione.Text
            .CustomFields("AltroContatto") = txtAltroContatto.Text
            .CustomFields("Promemoria") = txtPromemoria.Text
            .EndUpdate()
        End With
        ' A new appointment enters the storage only here, after EndUpdate; an existing one is
        ' already there.
        If nuovo Then _control.DataStorage.Appointments.Add(_appointment)
        ' Setting DialogResult ends the modal dialog, and Form1's handler copies the OK result
        ' into its event args.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        If MsgBox("Si vuole eliminare l'appuntamento?", MsgBoxStyle.OkCancel, InfoLicenza.SoftwareName) = MsgBoxResult.Ok Then
            ' Removes the appointment, then reports OK to the caller, like a save.
            _appointment.Delete()
            DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Sends the reminder SMS to this client, with the name, mobile number and start shown in the form.
    ''' </summary>
    Private Sub btnInviaSMS_Click(sender As Object, e As EventArgs) Handles btnInviaSMS.Click
        ' The form's current values are passed, even unsaved ones, rather than the stored
        ' appointment. Using disposes the SMS dialog once it closes.
        Using sms As New InviaSMSFromAppointment(txtSubject.Text, txtCellulare.Text, dtStartDate.Value, dtStartTime.Value)
            sms.ShowDialog(Me)
        End Using
    End Sub

End Class
