''' <summary>
''' A form edits the Status table through a grid bound to a shared dataset. Loading fills the
''' ColoriLabel and Status tables, and the save button writes every pending change back through the
''' table adapter manager. A failed save shows an error and reloads Status from the database.
''' </summary>
Public Class StatusManager

    Private Sub StatusBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles StatusBindingNavigatorSaveItem.Click
        Try
            ' Validate and EndEdit first commit the grid's current cell edit into the dataset, so
            ' the value still being typed is included in UpdateAll.
            Me.Validate()
            Me.StatusBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.IPlanningDBDataSet)
            MsgBox("Tutte le modifiche sono state apportate. Riavviare " & InfoLicenza.SoftwareName, vbInformation)
        Catch ex As Exception
            MsgBox("Si è verificato un errore. Riprova. Se il problema persiste contattare il supporto tecnico", MsgBoxStyle.Critical, "Errore")
            ' Refilling replaces the table from the database, discarding unsaved edits after a
            ' failed save; a refill that fails too is passed over, as the message has told of it.
            Try
                Me.StatusTableAdapter.Fill(Me.IPlanningDBDataSet.Status)
            Catch
            End Try
        End Try
    End Sub

    Private Sub StatusManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ColoriLabelTableAdapter.Fill(Me.IPlanningDBDataSet.ColoriLabel)
        Me.StatusTableAdapter.Fill(Me.IPlanningDBDataSet.Status)

    End Sub

    Private Sub StatusManager_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MyBase.Dispose()
    End Sub

    Private Sub StatusDataGridView_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles StatusDataGridView.DataError
        ' Handling DataError shows this message in place of the grid's default error dialog.
        MsgBox("Si è verificato un errore. Riprova. Se il problema persiste contattare il supporto tecnico", MsgBoxStyle.Critical)
    End Sub
End Class
