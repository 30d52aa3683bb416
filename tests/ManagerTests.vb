''' <summary>Resources, labels and statuses managed in their forms and saved to the database.</summary>
Public Class ManagerTests

    ''' <summary>
    ''' Resetting the settings restores defaults such as the connection string before each test.
    ''' </summary>
    Public Sub New()
        My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub LabelAddedInLabelsManagerBecomesASchedulerLabelAtTheNextStart()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            Using labels As New LabelsManager()
                labels.Show()
                ' Confirms the grid is bound and filled from the database before the new label row
                ' is added.
                Assert.Equal(5, labels.LabelDataGridView.Rows.Count)
                ' As the grid sets a row's cells; Mono's combo cell gives the colour's shown name.
                Dim label = labels.IPlanningDBDataSet.Label.NewRow()
                label("Descrizione") = "Urgente"
                label("Colore") = "Rosa"
                labels.IPlanningDBDataSet.Label.Rows.Add(label)
                labels.LabelBindingNavigatorSaveItem.PerformClick()
            End Using
            ' A successful save shows a single message asking for a restart. The new label is read
            ' only when the main window next starts, as the steps below check.
            Assert.Equal("Tutte le modifiche sono state apportate. Riavviare iPlanning", dialogs.Messages.Single())
            ' Clearing label 1's description leaves a null in the table. The next start must load
            ' the remaining labels without showing another message, which the final count of one
            ' message proves.
            db.Execute("UPDATE Label SET Descrizione = NULL WHERE id = 1")
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                ' The colour name saved through the grid must come back as Color.Pink on the
                ' scheduler label with that name.
                Assert.Equal(Color.Pink, main.SchedulerStorage1.Appointments.Labels.Single(Function(l) l.DisplayName = "Urgente").Color)
            End Using
            Assert.Single(dialogs.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ResourcesAndStatusesAreAddedChangedAndDeleted()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' An extra resource gives the grid a row to delete. Single below holds only if, after
            ' the delete and the add, the new resource is the one row left.
            db.Execute("INSERT INTO Resources (ResourceID, ResourceName) VALUES ('R9', 'Da togliere')")
            Using resources As New ResourcesManager()
                resources.Show()
                Dim table = resources.IPlanningDBDataSet.Resources
                table.Rows(0).Delete()
                ' The first column is left as Nothing, and ResourceID and ResourceName follow in
                ' column order.
                table.Rows.Add(Nothing, "R1", "Dott. Neri")
                resources.ResourcesBindingNavigatorSaveItem.PerformClick()
            End Using
            Using statuses As New StatusManager()
                statuses.Show()
                statuses.IPlanningDBDataSet.Status.Rows(0)("DescrizioneStatus") = "Disponibile"
                statuses.StatusBindingNavigatorSaveItem.PerformClick()
            End Using
            Assert.Equal({"R1", "Dott. Neri"}, db.Query("SELECT ResourceID, ResourceName FROM Resources").Single())
            Assert.Equal("Disponibile", db.Query("SELECT DescrizioneStatus FROM Status ORDER BY ID").First()(0))
            ' Each successful save shows the same restart message: once for resources and once for
            ' statuses.
            Assert.Equal({"Tutte le modifiche sono state apportate. Riavviare iPlanning", "Tutte le modifiche sono state apportate. Riavviare iPlanning"}, dialogs.Messages)
            Using statuses As New StatusManager()
                statuses.Show()
                ' Deleting the database file while the form is open makes the next save fail. The
                ' failure must end in the generic error message.
                IO.File.Delete(db.Path)
                statuses.IPlanningDBDataSet.Status.Rows(0)("DescrizioneStatus") = "Assente"
                statuses.StatusBindingNavigatorSaveItem.PerformClick()
            End Using
            Assert.Equal("Si è verificato un errore. Riprova. Se il problema persiste contattare il supporto tecnico", dialogs.Messages.Last())
        End Using
    End Sub

End Class
