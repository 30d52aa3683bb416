Imports DevExpress.XtraScheduler

''' <summary>The Impostazioni page keeps the calendar settings.</summary>
Public Class CalendarSettingsTests

    ''' <summary>
    ''' Each test starts from the default settings.
    ''' </summary>
    Public Sub New()
        My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub ImpostazioniItemsKeepTheCalendarSettings()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                ' The hour editors take text: "09:30" ends up as a TimeSpan of 9:30 in
                ' StartHourWork, as the first assertion checks.
                main.BarEditStartHour.SetEditValue("09:30")
                main.BarEditEndHour.SetEditValue("17:00")
                main.BarSettaIntervallo.SetEditValue("15 minuti")
                main.BarSettaVisualizzazione.SetEditValue("Mese")
                ' Each item is clicked once. The assertion shows what the clicks leave:
                ' VisualizzaSabato True, VisualizzaLunedi False, and ViewOnlyWorkHours and
                ' FunzionalitaRete True.
                main.BarCheckSabato.PerformClick()
                main.BarCheckLunedi.PerformClick()
                main.BarToggleViewOnlyWorkHours.PerformClick()
                main.BarToggleSwitchItemRete.PerformClick()
                With My.Settings
                    Assert.Equal({New TimeSpan(9, 30, 0), New TimeSpan(17, 0, 0)}, {.StartHourWork, .EndHourWork})
                    Assert.Equal({"15 minuti", "Mese"}, {.SetDefaultTimeScale, .SetDefaultView})
                    Assert.Equal({True, False, True, True}, {.VisualizzaSabato, .VisualizzaLunedi, .ViewOnlyWorkHours, .FunzionalitaRete})
                End With
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ChangingViewResetsTheWorkHoursSwitchFromTheSetting()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' Work hours of 9:00 to 12:00 keep the switch's effect easy to tell from the 7:00 to
            ' 23:00 range seen afterwards.
            My.Settings.StartHourWork = New TimeSpan(9, 0, 0)
            My.Settings.EndHourWork = New TimeSpan(12, 0, 0)
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Dim day = main.SchedulerControl.DayView
                ' Turning the switch on narrows the day view's visible time to the work hours from
                ' the settings.
                main.SwitchShowWorkTimeOnlyItem1.PerformClick()
                Assert.Equal({New TimeSpan(9, 0, 0), New TimeSpan(12, 0, 0)}, {day.VisibleTime.Start, day.VisibleTime.End})
                ' Switching the view takes the switch state from the settings again rather than
                ' keeping this click. The switch ends up off and the day view shows 7:00 to 23:00.
                main.SwitchToDayViewItem1.PerformClick()
                Assert.Equal(SchedulerViewType.Day, main.SchedulerControl.ActiveViewType)
                Assert.False(main.SwitchShowWorkTimeOnlyItem1.Checked)
                Assert.Equal({New TimeSpan(7, 0, 0), New TimeSpan(23, 0, 0)}, {day.VisibleTime.Start, day.VisibleTime.End})
            End Using
        End Using
    End Sub

End Class
