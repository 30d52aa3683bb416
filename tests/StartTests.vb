Imports DevExpress.XtraScheduler

Public Class StartTests

    <Fact>
    Public Sub MainWindowLoadsTheDatabaseLabelsAndShowsTheEvaluationState()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            db.Execute("INSERT INTO Label (Descrizione, Colore) VALUES ('Controllo', 'Color.Orange')")
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(500)
                Dim labels = main.SchedulerStorage1.Appointments.Labels
                Assert.Equal(Color.Orange, labels.Single(Function(l) l.DisplayName = "Controllo").Color)
                Assert.EndsWith("Versione di valutazione", main.LabelNomeSoftware.Text)
                Assert.Empty(dialogs.Messages)
            End Using
        End Using
    End Sub

End Class
