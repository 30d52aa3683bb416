Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown

            ' Cleared before Save so the inactive state is persisted.
            My.Settings.Attivo = False
            My.Settings.Save()

        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Under Mono the HTTP client at times hands its completion to the window's synchronization context
            ' while that window waits for the web service's reply, and both wait until the timeout: windows
            ' install none.
            WindowsFormsSynchronizationContext.AutoInstall = False
            ' Upgrade copies values saved by an earlier version; clearing the flag and saving
            ' makes it run once, so later starts keep current values.
            If My.Settings.MustUpgrade Then
                My.Settings.Upgrade()
                My.Settings.MustUpgrade = False
                My.Settings.Save()
            End If
            Try
                System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.None)
                ' An empty connection string means no database is linked.
                If My.Settings.iPlanningDBConnectionString = "" Then
                    MsgBox("Nessun Database collegato ad iPlanning. E' necessario collegare un Database compatibile", MsgBoxStyle.Exclamation, InfoLicenza.SoftwareName)
                    SharedClass.ConfigDB()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, InfoLicenza.SoftwareName)
            End Try
        End Sub
    End Class
End Namespace
