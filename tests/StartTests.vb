Imports System.Reflection
Imports DevExpress.XtraScheduler

''' <summary>Start: the main window as the program builds it, from the database and the settings.</summary>
Public Class StartTests

    Public Sub New()
        ' Reset clears the settings, including DataPrimoAvvio, which is checked after the start.
        My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub MainWindowLoadsTheDatabaseLabelsAndShowsTheEvaluationState()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' Colours are stored as text such as 'Color.Orange' and must come out as Color values.
            ' Label colours go to Color, and status colours become a SolidBrush.
            db.Execute("INSERT INTO Label (Descrizione, Colore) VALUES ('Controllo', 'Color.Orange')")
            db.Execute("INSERT INTO Status (DescrizioneStatus, Colore) VALUES ('In ferie', 'Color.Olive')")
            db.Execute("INSERT INTO Resources (ResourceID, ResourceName) VALUES ('R1', 'Dott. Neri')")
            db.AddAppointment("Mario Rossi", Date.Today.AddHours(10))
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Dim storage = main.SchedulerStorage1
                Assert.Equal(Color.Orange, storage.Appointments.Labels.Single(Function(l) l.DisplayName = "Controllo").Color)
                Assert.Equal(Color.Olive, CType(storage.Appointments.Statuses.Single(Function(s) s.DisplayName = "In ferie").Brush, SolidBrush).Color)
                Assert.Equal("Dott. Neri", storage.Resources.Items.Single().Caption)
                Assert.Equal("Mario Rossi", storage.Appointments.Items.Single().Subject)
                Assert.EndsWith("Versione di valutazione", main.LabelNomeSoftware.Text)
                ' After Reset the first-start date holds the default Date, so a different value
                ' shows the start recorded it.
                Assert.NotEqual(New Date, My.Settings.DataPrimoAvvio)
                ' A normal start shows no message at all.
                Assert.Empty(dialogs.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WithoutADatabaseTheMainWindowSaysSoAndOpens()
        Using dialogs As New Dialogs()
            ' With an empty connection string the start fails with two messages in order, the
            ' general error and then the connection error, and the window still opens.
            My.Settings.iPlanningDBConnectionString = ""
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Assert.StartsWith("Si è verificato un errore grave.", dialogs.Messages(0))
                Assert.StartsWith("iPlanning non è riuscito a connettersi al DB", dialogs.Messages(1))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CalendarSettingsReachTheScheduler()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' The setting texts map to scheduler values: "Mese" gives month view, and "15 minuti"
            ' gives a 15-minute scale in the work week view.
            My.Settings.SetDefaultView = "Mese"
            My.Settings.SetDefaultTimeScale = "15 minuti"
            My.Settings.VisualizzaLunedi = False
            My.Settings.VisualizzaSabato = True
            My.Settings.StartHourWork = New TimeSpan(9, 0, 0)
            My.Settings.EndHourWork = New TimeSpan(13, 0, 0)
            My.Settings.ViewOnlyWorkHours = True
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Dim scheduler = main.SchedulerControl
                Assert.Equal(SchedulerViewType.Month, scheduler.ActiveViewType)
                Assert.Equal(TimeSpan.FromMinutes(15), scheduler.WorkWeekView.TimeScale)
                ' The first date is a Monday and the second a Saturday, so these two checks show
                ' the Monday and Saturday flags reach the work days.
                Assert.False(scheduler.WorkDays.IsWorkDay(New Date(2026, 12, 14)))
                Assert.True(scheduler.WorkDays.IsWorkDay(New Date(2026, 12, 19)))
                Assert.Equal(New TimeSpan(9, 0, 0), scheduler.DayView.WorkTime.Start)
                ' With only work hours shown, the day view ends where the work time ends, at
                ' 13:00.
                Assert.Equal(New TimeSpan(13, 0, 0), scheduler.DayView.VisibleTime.End)
                Assert.True(main.SwitchShowWorkTimeOnlyItem1.Checked)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NetworkModeReloadsTheAppointmentsOnItsTimer()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            My.Settings.FunzionalitaRete = True
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                ' Network mode starts Timer2.
                Assert.True(main.Timer2.Enabled)
                db.AddAppointment("Inserito da un altro posto", Date.Today.AddHours(11))
                ' Timer.OnTick is protected, so reflection raises one tick at once instead of
                ' waiting for the interval. The row inserted after start-up must then appear in
                ' the storage.
                GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.Timer2, {EventArgs.Empty})
                Assert.Equal("Inserito da un altro posto", main.SchedulerStorage1.Appointments.Items.Single().Subject)
            End Using
        End Using
    End Sub

End Class
