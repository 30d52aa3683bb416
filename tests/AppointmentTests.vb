Imports System.Reflection
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing

''' <summary>Appointments made, changed and deleted through the scheduler and the appointment editor.</summary>
Public Class AppointmentTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from the default settings,
    ''' with SetDefaultView set to "Giorno" before any Form1 is made.
    ''' </summary>
    Public Sub New()
        My.Settings.Reset()
        My.Settings.SetDefaultView = "Giorno"
    End Sub

    <Fact>
    Public Sub NewAppointmentsAreSavedWithTheirIdsAndCountedForTheTrial()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' This is the only row before the test. The query below leaves it out with ID > 1,
            ' which relies on it having ID 1.
            db.AddAppointment("Giulia Verdi", Date.Today.AddHours(12))
            ' Two appointments are saved through the editor below, so the counter goes from 3 to
            ' 5, one step per save, as the last assertion checks.
            My.Settings.LimiteDiInserimentoRaggiunto = 3
            Using main As New Form1()
                main.Show()
                ' Lets the form finish loading from the test database before anything is clicked.
                Dialogs.Pump(300)
                ' The action must be registered before the click. The Dialogs timer hands the next
                ' OutlookAppointmentForm to it and then drops it, and the query right after the
                ' click relies on the editor having been saved and closed by then.
                dialogs.OnForm(Of OutlookAppointmentForm)(
                    Sub(editor)
                        editor.txtSubject.Text = "Mario Rossi"
                        editor.txtCellulare.Text = "3331234567"
                        editor.txtAbitazione.Text = "0612345"
                        editor.txtDescription.Text = "Controllo"
                        ' Label index 1 is stored as Label 1 and reminder index 2 as ReminderInfo
                        ' "00:15:00", as the assertion below shows.
                        editor.cbLabel.SelectedIndex = 1
                        editor.cbReminder.SelectedIndex = 2
                        editor.btnSalva.PerformClick()
                    End Sub)
                main.NewAppointmentItem1.PerformClick()
                ' No start time is set in the editor, so the expected 08:00 today is the start the
                ' new-appointment command gives. Dates come back as "yyyy-MM-dd HH:mm:ss" text and
                ' the untouched AltroContatto as "", and Skip(1) holds back the ID for the next
                ' assertion.
                Dim saved = db.Query("SELECT ID, Subject, StartDate, Cellulare, Abitazione, AltroContatto, Description, Label, ReminderInfo FROM Appointments WHERE ID > 1").Single()
                Assert.Equal({"Mario Rossi", Date.Today.AddHours(8).ToString("yyyy-MM-dd HH:mm:ss"), "3331234567", "0612345", "", "Controllo", 1L, "00:15:00"},
                             saved.Skip(1))
                ' The appointment in the scheduler storage must carry the same ID as its database
                ' row.
                Assert.Equal(CInt(saved(0)), main.SchedulerStorage1.Appointments.Items.Single(Function(a) a.Subject = "Mario Rossi").Id)
                ' A second appointment, with only a subject, checks the same ID match.
                dialogs.OnForm(Of OutlookAppointmentForm)(
                    Sub(editor)
                        editor.txtSubject.Text = "Luca Bruni"
                        editor.btnSalva.PerformClick()
                    End Sub)
                main.NewAppointmentItem1.PerformClick()
                Dim ids = db.Query("SELECT ID FROM Appointments WHERE Subject = 'Luca Bruni'").Single()
                Assert.Equal(CInt(ids(0)), main.SchedulerStorage1.Appointments.Items.Single(Function(a) a.Subject = "Luca Bruni").Id)
                ' One preloaded row plus two saved ones gives 3.
                Assert.Equal(3, db.Query("SELECT ID FROM Appointments").Count)
                Assert.Equal(5, My.Settings.LimiteDiInserimentoRaggiunto)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ChangedAndDeletedAppointmentsReachTheDatabase()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            db.AddAppointment("Anna", Date.Today.AddHours(9))
            db.AddAppointment("Bruno", Date.Today.AddHours(10))
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                ' A live collection, searched by subject at each step below.
                Dim items = main.SchedulerStorage1.Appointments.Items
                ' Registered for the editor opened just below for "Anna": it renames her and moves
                ' her start from 9:00 to 9:30.
                dialogs.OnForm(Of OutlookAppointmentForm)(
                    Sub(editor)
                        editor.txtSubject.Text = "Anna Bianchi"
                        editor.dtStartTime.Value = Date.Today.AddHours(9.5)
                        editor.btnSalva.PerformClick()
                    End Sub)
                main.SchedulerControl.ShowEditAppointmentForm(items.Single(Function(a) a.Subject = "Anna"))
                ' A second registration is needed because each action is removed after one use, so
                ' Bruno's editor gets only the delete. The confirmation box that follows is
                ' answered with OK, the Dialogs default.
                dialogs.OnForm(Of OutlookAppointmentForm)(Sub(editor) editor.btnElimina.PerformClick())
                ' "Bruno" is still found, since only Anna was renamed.
                main.SchedulerControl.ShowEditAppointmentForm(items.Single(Function(a) a.Subject = "Bruno"))
                Dim rows = db.Query("SELECT Subject, StartDate FROM Appointments")
                ' Only the edited row is left: Bruno's row is gone and Anna's carries both
                ' changes.
                Assert.Equal({"Anna Bianchi", Date.Today.AddHours(9.5).ToString("yyyy-MM-dd HH:mm:ss")}, rows.Single())
                ' Exactly one message box was shown, the delete confirmation.
                Assert.Equal("Si vuole eliminare l'appuntamento?", dialogs.Messages.Single())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FlyoutKeepsTheFirstTwoWordsOfTheSubjectAndTheDescription()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' Three words and a description: the tooltip keeps "Check up" and adds the description
            ' after a comma.
            db.AddAppointment("Check up today", Date.Today.AddHours(9), "Annual visit")
            ' An empty subject gives a tooltip ending with the start time in the current culture's
            ' "g" format.
            db.AddAppointment("", Date.Today.AddHours(10))
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Dim list = main.SchedulerControl.Controls.OfType(Of ListView)().Single()
                ' Only items tagged with an AppointmentViewInfo stand for appointments, so other
                ' list items are left out. rows(0) and rows(1) are taken to follow the 9:00 and
                ' 10:00 starts.
                Dim rows = list.Items.Cast(Of ListViewItem)().Where(Function(i) TypeOf i.Tag Is AppointmentViewInfo).ToList()
                ' OnItemMouseHover is not public, so it is called by reflection to raise the hover
                ' for each row without moving the mouse. That sets the ToolTipText checked below.
                Dim hover = GetType(ListView).GetMethod("OnItemMouseHover", BindingFlags.NonPublic Or BindingFlags.Instance)
                For Each row In rows
                    hover.Invoke(list, {New ListViewItemMouseHoverEventArgs(row)})
                Next
                Assert.StartsWith("Check up, Annual visit", rows(0).ToolTipText)
                Assert.EndsWith($"Started at {Date.Today.AddHours(10):g}", rows(1).ToolTipText)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DueReminderRaisesTheReminderWithItsAlert()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' A start 10 minutes ahead with a 15-minute reminder puts the alert 5 minutes in the
            ' past, so it is already due when the form opens.
            db.AddAppointment("Richiamare", Date.Now.AddMinutes(10))
            db.Execute("UPDATE Appointments SET ReminderInfo = '00:15:00'")
            Using main As New Form1()
                main.Show()
                ' Six seconds of pumping give the reminder check time to run. The Reminders window
                ' is neither a message box nor a registered form, so Dialogs leaves it open for
                ' the assertion.
                Dialogs.Pump(6000)
                Dim reminders = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Reminders")
                Assert.Contains("Richiamare", reminders.Controls.OfType(Of ListBox)().Single().Items(0).ToString())
                ' Closed so it does not stay in Application.OpenForms, which every test in the
                ' process shares.
                reminders.Close()
            End Using
        End Using
    End Sub

End Class
