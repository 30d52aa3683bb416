' A form edits labels in a grid backed by a shared dataset. On load it fills the colour and label
' tables, and saving writes all pending changes through the table adapter manager. If the save
' fails, the label table is reloaded, while grid data errors only show a message.
Imports System.ComponentModel

Public Class LabelsManager

    Private Sub LabelBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles LabelBindingNavigatorSaveItem.Click
        Try
            ' Validate and EndEdit commit the cell and row still being edited, so UpdateAll also
            ' writes them.
            Me.Validate()
            Me.LabelBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.IPlanningDBDataSet)
            MsgBox("Tutte le modifiche sono state apportate. Riavviare " & InfoLicenza.SoftwareName, vbOKOnly + vbInformation, Nothing)
        Catch ex As Exception
            MsgBox("Si è verificato un errore. Riprova. Se il problema persiste contattare il supporto tecnico", vbOKOnly + vbCritical, "Errore")
            ' Reloading clears the Label table, discarding unsaved edits; a reload that fails too
            ' is passed over, as the message has told of it.
            Try
                Me.LabelTableAdapter.Fill(Me.IPlanningDBDataSet.Label)
            Catch
            End Try
        End Try

    End Sub

    Private Sub LabelsManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ColoriLabelTableAdapter.Fill(Me.IPlanningDBDataSet.ColoriLabel)
        Me.LabelTableAdapter.Fill(Me.IPlanningDBDataSet.Label)
    End Sub

    Private Sub LabelsManager_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Disposing while closing releases the form and its components, so this instance can't be
        ' shown again.
        Me.Dispose()
    End Sub


    Private Sub LabelDataGridView_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles LabelDataGridView.DataError
        ' Handling this event replaces the grid's default error dialog with this message.
        MsgBox("Si è verificato un errore. Riprova. Se il problema persiste contattare il supporto tecnico", vbOKOnly + vbCritical)
    End Sub
End Class
