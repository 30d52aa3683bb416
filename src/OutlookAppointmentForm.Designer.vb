<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutlookAppointmentForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCellulare = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAbitazione = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAltroContatto = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtStartTime = New System.Windows.Forms.DateTimePicker()
        Me.chkAllDay = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbLabel = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbStatus = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbResource = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbReminder = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPromemoria = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.btnInviaSMS = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Cliente:"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'txtSubject
        '
        Me.txtSubject.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtSubject.Location = New System.Drawing.Point(130, 12)
        Me.txtSubject.Size = New System.Drawing.Size(420, 22)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Text = "Cellulare:"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'txtCellulare
        '
        Me.txtCellulare.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtCellulare.Location = New System.Drawing.Point(130, 42)
        Me.txtCellulare.Size = New System.Drawing.Size(150, 22)
        Me.txtCellulare.Name = "txtCellulare"
        Me.txtCellulare.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label3.Location = New System.Drawing.Point(290, 45)
        Me.Label3.Text = "Abitazione:"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        'txtAbitazione
        '
        Me.txtAbitazione.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtAbitazione.Location = New System.Drawing.Point(380, 42)
        Me.txtAbitazione.Size = New System.Drawing.Size(170, 22)
        Me.txtAbitazione.Name = "txtAbitazione"
        Me.txtAbitazione.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label4.Location = New System.Drawing.Point(12, 75)
        Me.Label4.Text = "Altro contatto:"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        '
        'txtAltroContatto
        '
        Me.txtAltroContatto.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtAltroContatto.Location = New System.Drawing.Point(130, 72)
        Me.txtAltroContatto.Size = New System.Drawing.Size(150, 22)
        Me.txtAltroContatto.Name = "txtAltroContatto"
        Me.txtAltroContatto.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(290, 75)
        Me.Label5.Text = "Luogo:"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtLocation.Location = New System.Drawing.Point(380, 72)
        Me.txtLocation.Size = New System.Drawing.Size(170, 22)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label6.Location = New System.Drawing.Point(12, 110)
        Me.Label6.Text = "Inizio:"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        '
        'dtStartDate
        '
        Me.dtStartDate.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dtStartDate.Location = New System.Drawing.Point(130, 107)
        Me.dtStartDate.Size = New System.Drawing.Size(120, 22)
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.TabIndex = 11
        '
        'dtStartTime
        '
        Me.dtStartTime.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dtStartTime.Location = New System.Drawing.Point(255, 107)
        Me.dtStartTime.Size = New System.Drawing.Size(90, 22)
        Me.dtStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartTime.CustomFormat = "HH:mm"
        Me.dtStartTime.ShowUpDown = True
        Me.dtStartTime.Name = "dtStartTime"
        Me.dtStartTime.TabIndex = 12
        '
        'chkAllDay
        '
        Me.chkAllDay.AutoSize = True
        Me.chkAllDay.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkAllDay.Location = New System.Drawing.Point(380, 109)
        Me.chkAllDay.Text = "Tutto il giorno"
        Me.chkAllDay.Name = "chkAllDay"
        Me.chkAllDay.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label7.Location = New System.Drawing.Point(12, 140)
        Me.Label7.Text = "Fine:"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 14
        '
        'dtEndDate
        '
        Me.dtEndDate.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dtEndDate.Location = New System.Drawing.Point(130, 137)
        Me.dtEndDate.Size = New System.Drawing.Size(120, 22)
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.TabIndex = 15
        '
        'dtEndTime
        '
        Me.dtEndTime.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dtEndTime.Location = New System.Drawing.Point(255, 137)
        Me.dtEndTime.Size = New System.Drawing.Size(90, 22)
        Me.dtEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndTime.CustomFormat = "HH:mm"
        Me.dtEndTime.ShowUpDown = True
        Me.dtEndTime.Name = "dtEndTime"
        Me.dtEndTime.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label8.Location = New System.Drawing.Point(12, 175)
        Me.Label8.Text = "Etichetta:"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 17
        '
        'cbLabel
        '
        Me.cbLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLabel.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbLabel.Location = New System.Drawing.Point(130, 172)
        Me.cbLabel.Size = New System.Drawing.Size(150, 24)
        Me.cbLabel.Name = "cbLabel"
        Me.cbLabel.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label9.Location = New System.Drawing.Point(290, 175)
        Me.Label9.Text = "Stato:"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 19
        '
        'cbStatus
        '
        Me.cbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatus.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStatus.Location = New System.Drawing.Point(380, 172)
        Me.cbStatus.Size = New System.Drawing.Size(170, 24)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label10.Location = New System.Drawing.Point(12, 205)
        Me.Label10.Text = "Risorsa:"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 21
        '
        'cbResource
        '
        Me.cbResource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbResource.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbResource.Location = New System.Drawing.Point(130, 202)
        Me.cbResource.Size = New System.Drawing.Size(150, 24)
        Me.cbResource.Name = "cbResource"
        Me.cbResource.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label11.Location = New System.Drawing.Point(290, 205)
        Me.Label11.Text = "Avviso:"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 23
        '
        'cbReminder
        '
        Me.cbReminder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbReminder.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbReminder.Location = New System.Drawing.Point(380, 202)
        Me.cbReminder.Size = New System.Drawing.Size(170, 24)
        Me.cbReminder.Items.AddRange(New Object() {"Nessuno", "5 minuti", "15 minuti", "30 minuti", "1 ora", "2 ore", "1 giorno"})
        Me.cbReminder.Name = "cbReminder"
        Me.cbReminder.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label12.Location = New System.Drawing.Point(12, 238)
        Me.Label12.Text = "Promemoria:"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 25
        '
        'txtPromemoria
        '
        Me.txtPromemoria.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtPromemoria.Location = New System.Drawing.Point(130, 235)
        Me.txtPromemoria.Size = New System.Drawing.Size(420, 22)
        Me.txtPromemoria.Name = "txtPromemoria"
        Me.txtPromemoria.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label13.Location = New System.Drawing.Point(12, 268)
        Me.Label13.Text = "Descrizione:"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 27
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtDescription.Location = New System.Drawing.Point(130, 265)
        Me.txtDescription.Size = New System.Drawing.Size(420, 90)
        Me.txtDescription.Multiline = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.TabIndex = 28
        '
        'btnInviaSMS
        '
        Me.btnInviaSMS.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btnInviaSMS.Location = New System.Drawing.Point(12, 370)
        Me.btnInviaSMS.Size = New System.Drawing.Size(90, 30)
        Me.btnInviaSMS.Text = "Invia &SMS"
        Me.btnInviaSMS.Name = "btnInviaSMS"
        Me.btnInviaSMS.TabIndex = 29
        '
        'btnElimina
        '
        Me.btnElimina.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btnElimina.Location = New System.Drawing.Point(268, 370)
        Me.btnElimina.Size = New System.Drawing.Size(90, 30)
        Me.btnElimina.Text = "&Elimina"
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.TabIndex = 30
        '
        'btnSalva
        '
        Me.btnSalva.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btnSalva.Location = New System.Drawing.Point(364, 370)
        Me.btnSalva.Size = New System.Drawing.Size(90, 30)
        Me.btnSalva.Text = "&Salva"
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.TabIndex = 31
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btnAnnulla.Location = New System.Drawing.Point(460, 370)
        Me.btnAnnulla.Size = New System.Drawing.Size(90, 30)
        Me.btnAnnulla.Text = "&Annulla"
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.TabIndex = 32
        '
        'OutlookAppointmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(562, 412)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnSalva)
        Me.Controls.Add(Me.btnElimina)
        Me.Controls.Add(Me.btnInviaSMS)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtPromemoria)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cbReminder)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbResource)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbStatus)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbLabel)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtEndTime)
        Me.Controls.Add(Me.dtEndDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkAllDay)
        Me.Controls.Add(Me.dtStartTime)
        Me.Controls.Add(Me.dtStartDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAltroContatto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAbitazione)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCellulare)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OutlookAppointmentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appuntamento"
        Me.AcceptButton = Me.btnSalva
        Me.CancelButton = Me.btnAnnulla
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtSubject As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCellulare As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtAbitazione As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtAltroContatto As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtLocation As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents dtStartDate As DateTimePicker
    Friend WithEvents dtStartTime As DateTimePicker
    Friend WithEvents chkAllDay As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents dtEndDate As DateTimePicker
    Friend WithEvents dtEndTime As DateTimePicker
    Friend WithEvents Label8 As Label
    Friend WithEvents cbLabel As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cbStatus As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cbResource As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cbReminder As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtPromemoria As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents btnInviaSMS As Button
    Friend WithEvents btnElimina As Button
    Friend WithEvents btnSalva As Button
    Friend WithEvents btnAnnulla As Button
End Class
