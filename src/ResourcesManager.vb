Imports System.ComponentModel

Public Class ResourcesManager

    Private Sub ResourcesBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles ResourcesBindingNavigatorSaveItem.Click
        Try
            ' Validate and EndEdit must run before UpdateAll so the cell still being edited and
            ' the current row reach the DataSet; otherwise those changes are not saved.
            Me.Validate()
            Me.ResourcesBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.IPlanningDBDataSet)
            MsgBox("Tutte le modifiche sono state apportate. Riavviare " & InfoLicenza.SoftwareName, vbInformation)
        Catch ex As Exception
            MsgBox("Si è verificato un errore. Riprova. Se il problema persiste contattare il supporto tecnico", vbCritical, "Errore")
            ' ClearBeforeFill is True, so reloading drops every unsaved change and shows the
            ' database contents again; a reload that fails too is passed over, as the message has
            ' told of it.
            Try
                Me.ResourcesTableAdapter.Fill(Me.IPlanningDBDataSet.Resources)
            Catch
            End Try
        End Try
    End Sub

    Private Sub ResourcesManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ResourcesTableAdapter.Fill(Me.IPlanningDBDataSet.Resources)
    End Sub


    Private Sub ResourcesManager_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog with this message.
    ''' </summary>
    Private Sub ResourcesDataGridView_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles ResourcesDataGridView.DataError
        MsgBox("Si è verificato un errore. Riprova. Se il problema persiste contattare il supporto tecnico", vbCritical)
    End Sub
End Class
