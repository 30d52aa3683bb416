' Handles the main form's ribbon buttons and scheduler events. Working-hours preferences pass
' through My.Settings: the end-hour editor and the view toggle write them, and the switch handler
' reads StartHourWork and EndHourWork to set the visible time of the day, full-week and work-week
' views. Each active-view change sets that switch again from the stored flag. Other handlers open
' modal dialogs, shape appointment tooltips and flyouts, and swap in a custom edit form. Timer2
' reloads resources and appointments into the dataset, and each appointment insert raises a saved
' counter.
Imports Microsoft.Win32
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports System.Drawing
Imports System.Data.OleDb
Imports iPlanning.iPlanningDBDataSetTableAdapters

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer-created components, released in Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SwitchShowWorkTimeOnlyItem1 As DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem

    ''' <summary>
    ''' Stores only the time-of-day part of the chosen value, so an EditValue of any date at 18:30
    ''' saves 18:30:00. Nothing here updates the views; SwitchShowWorkTimeOnlyItem1_CheckedChanged
    ''' reads the new value the next time it runs.
    ''' </summary>
    Private Sub BarEditEndHour_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditEndHour.EditValueChanged

        Dim Orario As TimeSpan = My.Settings.EndHourWork
        Try

            Dim EndDateTime As Date
            ' Throws when EditValue can't be converted to Date. Orario then keeps the stored end
            ' hour.
            EndDateTime = BarEditEndHour.EditValue
            Orario = EndDateTime.TimeOfDay
            My.Settings.EndHourWork = Orario
        Catch ex As Exception

        Finally
            ' This runs even when reading the value fails, so an unreadable entry leaves the end
            ' of the working day as it was.
            My.Settings.EndHourWork = Orario

        End Try

    End Sub

    ''' <summary>
    ''' Saves the toggle state only. SchedulerControl_ActiveViewChanged reads it to set the switch
    ''' whenever the active view changes.
    ''' </summary>
    Private Sub BarToggleViewOnlyWorkHours_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarToggleViewOnlyWorkHours.ItemClick

        My.Settings.ViewOnlyWorkHours = BarToggleViewOnlyWorkHours.Checked
    End Sub

    ''' <summary>
    ''' All three views get the same window, so moving between them keeps the range. When checked,
    ''' the window is StartHourWork to EndHourWork from settings. When unchecked, it is a fixed 7:00
    ''' to 23:00.
    ''' </summary>
    Private Sub SwitchShowWorkTimeOnlyItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SwitchShowWorkTimeOnlyItem1.CheckedChanged
        If SwitchShowWorkTimeOnlyItem1.Checked Then
            SchedulerControl.DayView.VisibleTime.Start = My.Settings.StartHourWork
            SchedulerControl.FullWeekView.VisibleTime.Start = My.Settings.StartHourWork
            SchedulerControl.WorkWeekView.VisibleTime.Start = My.Settings.StartHourWork

            SchedulerControl.DayView.VisibleTime.End = My.Settings.EndHourWork
            SchedulerControl.FullWeekView.VisibleTime.End = My.Settings.EndHourWork
            SchedulerControl.WorkWeekView.VisibleTime.End = My.Settings.EndHourWork

        Else
            SchedulerControl.DayView.VisibleTime.Start = New TimeSpan(7, 0, 0)
            SchedulerControl.FullWeekView.VisibleTime.Start = New TimeSpan(7, 0, 0)
            SchedulerControl.WorkWeekView.VisibleTime.Start = New TimeSpan(7, 0, 0)

            SchedulerControl.DayView.VisibleTime.End = New TimeSpan(23, 0, 0)
            SchedulerControl.FullWeekView.VisibleTime.End = New TimeSpan(23, 0, 0)
            SchedulerControl.WorkWeekView.VisibleTime.End = New TimeSpan(23, 0, 0)
        End If

    End Sub

    Private Sub BarButtonSms_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSms.ItemClick

        InviaSMS.ShowDialog()
    End Sub

    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick

        SettingsSMS.ShowDialog()
    End Sub

    Private Sub ButtonAcquista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonAcquista.ItemClick
        Attivazione.ShowDialog()
    End Sub

    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        SharedClass.ConfigDB()
    End Sub

    ''' <summary>
    ''' Copies the stored ViewOnlyWorkHours flag into the switch each time the active view changes.
    ''' </summary>
    Private Sub SchedulerControl_ActiveViewChanged(sender As Object, e As EventArgs) Handles SchedulerControl.ActiveViewChanged


        If My.Settings.ViewOnlyWorkHours Then
            SwitchShowWorkTimeOnlyItem1.Checked = True
        Else
            SwitchShowWorkTimeOnlyItem1.Checked = False
        End If
    End Sub

    Private Sub SchedulerControl_AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl.AppointmentViewInfoCustomizing


        ' The tooltip is set only when the appointment shows no text. The "g" format gives the
        ' current culture's short date plus short time.
        If e.ViewInfo.DisplayText = String.Empty Then
            e.ViewInfo.ToolTipText = String.Format("Started at {0:g}", e.ViewInfo.Appointment.Start)
        End If

    End Sub

    ''' <summary>
    ''' Builds the flyout subject from the first two words of the subject plus the description. For
    ''' example, "Team weekly sync" with description "Room B" becomes "Team weekly, Room B". Any
    ''' exception is swallowed, so settings made before the failing step stay and later ones are
    ''' skipped.
    ''' </summary>
    Private Sub SchedulerControl_CustomizeAppointmentFlyout(sender As Object, e As CustomizeAppointmentFlyoutEventArgs) Handles SchedulerControl.CustomizeAppointmentFlyout
        Try


            e.ShowSubject = True
            Dim separators() As [Char] = {}
            ' An empty separator array makes Split break on whitespace. The result always has at
            ' least one element, so words(0) exists even for an empty subject.
            Dim words As String() = e.Subject.Split(separators)
            Dim FirstWords As String
            ' Split always returns at least one element, so this branch covers exactly the
            ' one-word case.
            If words.Length <= 1 Then
                FirstWords = words(0)
            Else
                FirstWords = String.Format("{0} {1}", words(0), words(1))
            End If

            e.Subject = String.Format("{0}, {1}", FirstWords, e.Appointment.Description)

            e.SubjectAppearance.Font = New Font("Tahoma", 8, FontStyle.Bold)
            ' The location text is taken from the custom field at index 7.
            e.Location = e.Appointment.CustomFields.Item(7)

            e.ShowReminder = False
            e.ShowLocation = True
            e.ShowEndDate = True
            e.ShowStartDate = True
            e.ShowStatus = True
        Catch ex As Exception

        End Try

    End Sub


    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        CercaAppuntamenti.ShowDialog()
    End Sub


    Private Sub SchedulerControl_EditAppointmentFormShowing_1(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl.EditAppointmentFormShowing
        ' Handle this event to employ a custom appointment editing form.

        ' Gets the SchedulerControl that generated the event.
        Dim control As SchedulerControl = CType(sender, SchedulerControl)

        ' Instanciates a custom form for editing an appointment.
        Dim form As New OutlookAppointmentForm(control, e.Appointment, e.OpenRecurrenceForm)
        Try
            ' Display the custom form. 
            e.DialogResult = form.ShowDialog()

            ' Mark the event as handled, so the internal appointment editor form is not shown.
            e.Handled = True
        Finally
            ' Runs even if ShowDialog throws, so the form is always released.
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Closes the splash screen when Timer1 fires.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        SplashScreen.Close()
    End Sub


    ''' <summary>
    ''' SoundPlayer.Play plays the alert on a separate thread, so the handler returns at once.
    ''' e.Handled is not set, so the reminder window itself is left to the control.
    ''' </summary>
    Private Sub SchedulerControl_RemindersFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.RemindersFormEventArgs) Handles SchedulerControl.RemindersFormShowing

        Dim player As New System.Media.SoundPlayer(My.Resources.alert)
        player.Play()
    End Sub

    ''' <summary>
    ''' Only stores the network toggle; no code in this file reads FunzionalitaRete.
    ''' </summary>
    Private Sub BarToggleSwitchItemRete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarToggleSwitchItemRete.ItemClick
        My.Settings.FunzionalitaRete = BarToggleSwitchItemRete.Checked
    End Sub


    ''' <summary>
    ''' Refills Resources, then Appointments, from the database on every tick. If the first fill
    ''' throws, the second is skipped, and the error is ignored either way.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try

            Me.ResourcesTableAdapter.Fill(Me.IPlanningDBDataSet.Resources)
            Me.AppointmentsTableAdapter.Fill(Me.IPlanningDBDataSet.Appointments)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs before each appointment is inserted and does not set e.Cancel, so the insert goes
    ''' ahead. The count is saved immediately, so it persists even if the application ends without
    ''' saving settings later.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentInserting(sender As Object, e As PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentInserting

        My.Settings.LimiteDiInserimentoRaggiunto += 1
        My.Settings.Save()

    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        ResourcesManager.ShowDialog()
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        LabelsManager.ShowDialog()
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        StatusManager.ShowDialog()
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' Hands report configuration to SharedClass.ConfigCustomReport.
        SharedClass.ConfigCustomReport()

    End Sub

    ''' <summary>
    ''' Releases the components container only on an explicit dispose. The base class is disposed
    ''' even if that throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
