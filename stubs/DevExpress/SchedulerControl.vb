' Stand-in for the DevExpress WinForms scheduler control and its ribbon items (a commercial library that no
' registry serves): the appointments of the visible interval as a plain list, one row per time slot or day.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.UI

Namespace DevExpress.XtraScheduler

    Public Class TimeRuler
    End Class

    Public Class TimeOfDayInterval
        Private ReadOnly view As SchedulerViewBase
        Private _start, _end As TimeSpan

        Friend Sub New(view As SchedulerViewBase, start As TimeSpan, [end] As TimeSpan)
            Me.view = view
            _start = start
            _end = [end]
        End Sub

        Public Property Start As TimeSpan
            Get
                Return _start
            End Get
            Set(value As TimeSpan)
                _start = value
                view.Changed()
            End Set
        End Property

        Public Property [End] As TimeSpan
            Get
                Return _end
            End Get
            Set(value As TimeSpan)
                _end = value
                view.Changed()
            End Set
        End Property
    End Class

    Public Class SchedulerViewBase
        Friend Owner As SchedulerControl
        ''' <summary>
        ''' Setting this has no effect in this stub: it raises no redraw, and rendering never reads
        ''' it. In the library, a disabled view cannot become the active view.
        ''' </summary>
        Public Property Enabled As Boolean = True
        Friend Sub Changed()
            Owner?.RequestRender()
        End Sub
    End Class

    ''' <summary>A view with a time of day: its rows are the slots of TimeScale across VisibleTime, or
    ''' across WorkTime when ShowWorkTimeOnly is set.</summary>
    Public Class DayView
        Inherits SchedulerViewBase
        Private _scale As TimeSpan = TimeSpan.FromMinutes(30)
        Private _workOnly As Boolean
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
        Public ReadOnly Property WorkTime As TimeOfDayInterval
        Public ReadOnly Property VisibleTime As TimeOfDayInterval

        Public Sub New()
            WorkTime = New TimeOfDayInterval(Me, TimeSpan.FromHours(8), TimeSpan.FromHours(17))
            VisibleTime = New TimeOfDayInterval(Me, TimeSpan.Zero, TimeSpan.FromHours(24))
        End Sub

        Public Property TimeScale As TimeSpan
            Get
                Return _scale
            End Get
            Set(value As TimeSpan)
                _scale = value
                Changed()
            End Set
        End Property

        Public Property ShowWorkTimeOnly As Boolean
            Get
                Return _workOnly
            End Get
            Set(value As Boolean)
                _workOnly = value
                Changed()
            End Set
        End Property
    End Class

    Public Class WorkWeekView
        Inherits DayView
    End Class

    Public Class FullWeekView
        Inherits DayView
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New DayView
        Public ReadOnly Property WorkWeekView As New WorkWeekView
        Public ReadOnly Property FullWeekView As New FullWeekView
        Public ReadOnly Property WeekView As New SchedulerViewBase
    End Class

    Public Class WorkDaysCollection
        Friend Owner As SchedulerControl
        Private days As WeekDays
        Private updating As Integer

        Public Sub BeginUpdate()
            updating += 1
        End Sub

        Public Sub EndUpdate()
            updating -= 1
            If updating = 0 Then Owner?.RequestRender()
        End Sub

        Public Sub Clear()
            days = 0
            If updating = 0 Then Owner?.RequestRender()
        End Sub

        Public Function Add(day As WeekDays) As Integer
            days = days Or day
            If updating = 0 Then Owner?.RequestRender()
            Return CInt(days)
        End Function

        Public Function IsWorkDay([date] As Date) As Boolean
            Return (days And CType(1 << CInt([date].DayOfWeek), WeekDays)) <> 0
        End Function
    End Class

    ''' <summary>Lists the appointments of the visible interval under a header naming the view, its time scale
    ''' and work time. Double-click opens an appointment, Delete removes it; each row goes through
    ''' AppointmentViewInfoCustomizing, and CustomizeAppointmentFlyout makes the tool tip of the row pointed at.
    ''' A timer raises RemindersFormShowing when a reminder falls due.</summary>
    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly list As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True,
            .HideSelection = False, .MultiSelect = False}
        Private ReadOnly tip As New ToolTip
        Private WithEvents ReminderTimer As New Timer With {.Interval = 5000}
        Private ReadOnly alerted As New HashSet(Of String)
        Private _storage As SchedulerStorage
        Private _start As Date = Date.Today
        Private _viewType As SchedulerViewType = SchedulerViewType.Day
        Private _groupType As SchedulerGroupType
        Private renderPending As Boolean
        Friend ReadOnly HiddenResources As New HashSet(Of String)

        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property WorkDays As New WorkDaysCollection
        Public Property MenuManager As Object
        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler
        Public Event RemindersFormShowing As RemindersFormEventHandler
        Public Event ActiveViewChanged As EventHandler
        Friend Event GroupTypeChanged As EventHandler
        Public Event AppointmentViewInfoCustomizing As AppointmentViewInfoCustomizingEventHandler
        Public Event CustomizeAppointmentFlyout As CustomizeAppointmentFlyoutEventHandler

        Public Sub New()
            For Each column In {"Date", "Time", "Subject", "Label", "Status", "Resource"}
                list.Columns.Add(column, If(column = "Subject", 320, 130))
            Next
            Controls.Add(list)
            Controls.Add(header)
            For Each view In {Views.DayView, Views.WorkWeekView, Views.FullWeekView}
                view.Owner = Me
            Next
            WorkDays.Owner = Me
            AddHandler list.DoubleClick, Sub() If SelectedAppointment Is Nothing Then CreateNewAppointment() Else ShowEditAppointmentForm(SelectedAppointment)
            AddHandler list.KeyDown, Sub(s, e) If e.KeyCode = Keys.Delete Then DeleteSelectedAppointment()
            AddHandler list.ItemMouseHover, AddressOf OnItemMouseHover
        End Sub

        Public ReadOnly Property DayView As DayView
            Get
                Return Views.DayView
            End Get
        End Property

        Public ReadOnly Property WorkWeekView As WorkWeekView
            Get
                Return Views.WorkWeekView
            End Get
        End Property

        Public ReadOnly Property FullWeekView As FullWeekView
            Get
                Return Views.FullWeekView
            End Get
        End Property

        Public Property DataStorage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                _storage = value
                ' Setting Nothing throws in this stub, because the handler is attached to the
                ' storage's appointments without a check. The library's control accepts a null
                ' storage.
                AddHandler _storage.Appointments.Changed, Sub() RequestRender()
            End Set
        End Property

        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(value As Date)
                _start = value.Date
                RequestRender()
            End Set
        End Property

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return _viewType
            End Get
            Set(value As SchedulerViewType)
                If _viewType = value Then Return
                _viewType = value
                RequestRender()
                RaiseEvent ActiveViewChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property GroupType As SchedulerGroupType
            Get
                Return _groupType
            End Get
            Set(value As SchedulerGroupType)
                _groupType = value
                RequestRender()
                RaiseEvent GroupTypeChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The view with a time of day that is active, or Nothing for the views by day.</summary>
        Private ReadOnly Property TimeView As DayView
            Get
                Select Case _viewType
                    Case SchedulerViewType.Day : Return DayView
                    Case SchedulerViewType.WorkWeek : Return WorkWeekView
                    Case SchedulerViewType.FullWeek : Return FullWeekView
                End Select
                Return Nothing
            End Get
        End Property

        Private Function VisibleDays() As List(Of Date)
            Dim days As New List(Of Date)
            Dim monday = _start.AddDays(-((CInt(_start.DayOfWeek) + 6) Mod 7))
            Select Case _viewType
                Case SchedulerViewType.Day
                    days.Add(_start)
                Case SchedulerViewType.WorkWeek
                    days.AddRange(Enumerable.Range(0, 7).Select(Function(i) monday.AddDays(i)).Where(Function(d) WorkDays.IsWorkDay(d)))
                Case SchedulerViewType.FullWeek, SchedulerViewType.Week
                    days.AddRange(Enumerable.Range(0, 7).Select(Function(i) monday.AddDays(i)))
                Case SchedulerViewType.Month
                    Dim first As New Date(_start.Year, _start.Month, 1)
                    days.AddRange(Enumerable.Range(0, Date.DaysInMonth(_start.Year, _start.Month)).Select(Function(i) first.AddDays(i)))
                Case Else
                    days.AddRange(Enumerable.Range(0, 7).Select(Function(i) _start.AddDays(i)))
            End Select
            Return days
        End Function

        Friend Sub RequestRender()
            If renderPending OrElse Not IsHandleCreated Then Return
            renderPending = True
            BeginInvoke(New MethodInvoker(AddressOf Render))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Render()
            ReminderTimer.Start()
        End Sub

        Private Sub Render()
            renderPending = False
            Dim view = TimeView
            Dim days = VisibleDays()
            header.Text = $"{_viewType} view: {days.FirstOrDefault():d}" &
                If(days.Count > 1, $" - {days.Last():d}", "") &
                If(view Is Nothing, "", $"   |   Time scale: {view.TimeScale.TotalMinutes} min   |   Work time: {view.WorkTime.Start:hh\:mm} - {view.WorkTime.End:hh\:mm}") &
                If(_groupType = SchedulerGroupType.None, "", $"   |   Grouped by {_groupType}")
            Dim appointments = If(_storage Is Nothing, New List(Of Appointment), _storage.Appointments.Items.Where(
                Function(a) Not HiddenResources.Contains($"{a.ResourceId}")).OrderBy(Function(a) a.Start).ToList())
            list.BeginUpdate()
            list.Items.Clear()
            For Each day In days
                Dim pending As New Queue(Of Appointment)(appointments.Where(Function(a) a.Start.Date = day))
                If _viewType = SchedulerViewType.Agenda AndAlso pending.Count = 0 Then Continue For
                If view Is Nothing Then
                    AddSlot(day + DayView.WorkTime.Start, day.ToLongDateString(), "")
                    While pending.Count > 0
                        AddAppointment(pending.Dequeue())
                    End While
                    Continue For
                End If
                Dim slot = If(view.ShowWorkTimeOnly, view.WorkTime.Start, view.VisibleTime.Start)
                Dim last = If(view.ShowWorkTimeOnly, view.WorkTime.End, view.VisibleTime.End)
                While pending.Count > 0 AndAlso (pending.Peek().AllDay OrElse pending.Peek().Start.TimeOfDay < slot)
                    AddAppointment(pending.Dequeue())
                End While
                While slot < last
                    AddSlot(day + slot, day.ToShortDateString(), $"{slot:hh\:mm}")
                    slot += view.TimeScale
                    While pending.Count > 0 AndAlso pending.Peek().Start.TimeOfDay < slot
                        AddAppointment(pending.Dequeue())
                    End While
                End While
                While pending.Count > 0
                    AddAppointment(pending.Dequeue())
                End While
            Next
            list.EndUpdate()
        End Sub

        Private Sub AddSlot(time As Date, dateText As String, timeText As String)
            list.Items.Add(New ListViewItem({dateText, timeText}) With {.Tag = time, .ForeColor = Color.Gray})
        End Sub

        Private Sub AddAppointment(apt As Appointment)
            Dim info As New AppointmentViewInfo(apt)
            RaiseEvent AppointmentViewInfoCustomizing(Me, New AppointmentViewInfoCustomizingEventArgs(info))
            Dim label = _storage.Appointments.Labels.GetById(apt.LabelKey)
            Dim status = _storage.Appointments.Statuses.GetById(apt.StatusKey)
            Dim resource = _storage.Resources.Items.Find(Function(r) $"{r.Id}" = $"{apt.ResourceId}")
            Dim item As New ListViewItem({apt.Start.ToShortDateString(), If(apt.AllDay, "All day", $"{apt.Start:HH:mm} - {apt.End:HH:mm}"),
                info.DisplayText, label?.DisplayName, status?.DisplayName, resource?.Caption}) With {.Tag = info, .ToolTipText = info.ToolTipText}
            If label IsNot Nothing AndAlso label.Color.A = 255 Then item.BackColor = label.Color
            list.Items.Add(item)
        End Sub

        Private Sub OnItemMouseHover(sender As Object, e As ListViewItemMouseHoverEventArgs)
            Dim info = TryCast(e.Item.Tag, AppointmentViewInfo)
            If info Is Nothing Then Return
            Dim apt = info.Appointment
            Dim flyout As New CustomizeAppointmentFlyoutEventArgs(apt)
            RaiseEvent CustomizeAppointmentFlyout(Me, flyout)
            Dim lines As New List(Of String)
            If flyout.ShowSubject Then lines.Add(flyout.Subject)
            If flyout.ShowStartDate Then lines.Add($"Start: {apt.Start:g}")
            If flyout.ShowEndDate Then lines.Add($"End: {apt.End:g}")
            If flyout.ShowLocation AndAlso flyout.Location <> "" Then lines.Add($"Location: {flyout.Location}")
            If flyout.ShowStatus Then lines.Add($"Status: {_storage.Appointments.Statuses.GetById(apt.StatusKey)?.DisplayName}")
            If flyout.ShowReminder AndAlso apt.HasReminder Then lines.Add($"Reminder: {apt.Reminder.TimeBeforeStart} before")
            If info.ToolTipText <> "" Then lines.Add(info.ToolTipText)
            e.Item.ToolTipText = String.Join(Environment.NewLine, lines)
            tip.Show(e.Item.ToolTipText, list, list.PointToClient(Cursor.Position) + New Size(12, 12), 5000)
        End Sub

        Private ReadOnly Property SelectedAppointment As Appointment
            Get
                If list.SelectedItems.Count = 0 Then Return Nothing
                Return TryCast(list.SelectedItems(0).Tag, AppointmentViewInfo)?.Appointment
            End Get
        End Property

        ''' <summary>
        ''' When no handler of EditAppointmentFormShowing opens a form, nothing opens in this stub.
        ''' The library's control shows its own appointment editing form in that case.
        ''' </summary>
        Public Sub ShowEditAppointmentForm(apt As Appointment)
            If apt Is Nothing Then Return
            RaiseEvent EditAppointmentFormShowing(Me, New AppointmentFormEventArgs(apt))
            RequestRender()
        End Sub

        ''' <summary>Opens a new appointment at the selected slot (or day), for one time scale.</summary>
        Friend Sub CreateNewAppointment()
            If _storage Is Nothing Then Return
            Dim at = _start + DayView.WorkTime.Start
            If list.SelectedItems.Count > 0 Then
                Dim tag = list.SelectedItems(0).Tag
                at = If(TypeOf tag Is Date, CDate(tag), SelectedAppointment.Start)
            End If
            Dim apt = _storage.CreateAppointment(AppointmentType.Normal)
            apt.Start = at
            apt.End = at + If(TimeView, DayView).TimeScale
            ShowEditAppointmentForm(apt)
        End Sub

        Friend Sub DeleteSelectedAppointment()
            SelectedAppointment?.Delete()
        End Sub

        Friend Sub Navigate(direction As Integer)
            Select Case _viewType
                Case SchedulerViewType.Day : Start = _start.AddDays(direction)
                Case SchedulerViewType.Month : Start = _start.AddMonths(direction)
                Case Else : Start = _start.AddDays(7 * direction)
            End Select
        End Sub

        Private Sub ReminderTimer_Tick(sender As Object, e As EventArgs) Handles ReminderTimer.Tick
            If _storage Is Nothing OrElse Not Enabled Then Return
            Dim due = _storage.Appointments.Items.Where(Function(a) a.HasReminder AndAlso a.Start - a.Reminder.TimeBeforeStart <= Date.Now AndAlso
                a.End > Date.Now AndAlso alerted.Add($"{a.Id}|{a.Start:o}")).ToList()
            If due.Count = 0 Then Return
            Dim args As New RemindersFormEventArgs(due)
            RaiseEvent RemindersFormShowing(Me, args)
            If args.Handled Then Return
            Dim reminders As New Form With {.Text = "Reminders", .Size = New Size(420, 200), .TopMost = True}
            Dim lines As New ListBox With {.Dock = DockStyle.Fill}
            lines.Items.AddRange(due.Select(Function(a) $"{a.Start:g}  {a.Subject}").ToArray())
            reminders.Controls.Add(lines)
            reminders.Show()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit are empty in this stub, so changes made between them are applied
        ''' immediately. The library's control defers its updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A month of day buttons that moves the scheduler's Start to the chosen day.</summary>
    Public Class DateNavigator
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly title As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly days As New Panel With {.Dock = DockStyle.Top, .Height = 172}
        Private month As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
        Public ReadOnly Property CalendarAppearance As New DateNavigatorAppearance
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property SchedulerControl As SchedulerControl
        Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Monday

        Public Sub New()
            For Each direction In {-1, 1}
                Dim move As New Button With {.Text = If(direction < 0, "<", ">"), .Width = 28, .Dock = If(direction < 0, DockStyle.Left, DockStyle.Right)}
                AddHandler move.Click, Sub() ShowMonth(month.AddMonths(direction))
                title.Controls.Add(move)
            Next
            Controls.Add(days)
            Controls.Add(title)
            ShowMonth(month)
        End Sub

        ' Mono sizes a SplitContainer's panels late, so the splitter may leave this calendar less room than
        ' it needs: it asks for that room when it is shown.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Dim split = TryCast(Parent?.Parent, SplitContainer)
            If split IsNot Nothing AndAlso split.SplitterDistance < 200 Then split.SplitterDistance = 200
        End Sub

        Private Sub ShowMonth(first As Date)
            month = first
            title.Text = first.ToString("MMMM yyyy")
            days.Controls.Clear()
            Dim start = first.AddDays(-((CInt(first.DayOfWeek) - CInt(FirstDayOfWeek) + 7) Mod 7))
            For i = 0 To 6
                days.Controls.Add(New Label With {.Text = start.AddDays(i).ToString("ddd").Substring(0, 2), .Location = New Point(4 + 29 * i, 2), .Size = New Size(28, 16)})
            Next
            For i = 0 To 41
                Dim day = start.AddDays(i)
                Dim button As New Button With {.Text = CStr(day.Day), .Location = New Point(2 + 29 * (i Mod 7), 20 + 25 * (i \ 7)),
                    .Size = New Size(28, 24), .FlatStyle = FlatStyle.Flat, .Enabled = day.Month = first.Month}
                AddHandler button.Click, Sub() If SchedulerControl IsNot Nothing Then SchedulerControl.Start = day
                days.Controls.Add(button)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowMonth(month)
        End Sub
    End Class

    Public Class DateNavigatorAppearance
        Public ReadOnly Property DayCellSpecial As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace

Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Lists the scheduler's resources; an unchecked resource's appointments are not shown.</summary>
    Public Class ResourcesCheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize
        Private _control As SchedulerControl
        Private resources As New List(Of Resource)

        Public Sub New()
            CheckOnClick = True
        End Sub

        Public Property SchedulerControl As SchedulerControl
            Get
                Return _control
            End Get
            Set(value As SchedulerControl)
                _control = value
                ' Assigning Nothing, or a control whose DataStorage is not yet set, throws in this
                ' stub, because the handler is attached without a check. The library's list
                ' accepts a null control.
                AddHandler _control.DataStorage.Resources.Changed, Sub() Reload()
                Reload()
            End Set
        End Property

        Private Sub Reload()
            resources = _control.DataStorage.Resources.Items
            Items.Clear()
            For Each resource In resources
                Items.Add(resource.Caption, Not _control.HiddenResources.Contains($"{resource.Id}"))
            Next
        End Sub

        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            MyBase.OnItemCheck(e)
            Dim id = $"{resources(e.Index).Id}"
            If e.NewValue = CheckState.Checked Then _control.HiddenResources.Remove(id) Else _control.HiddenResources.Add(id)
            _control.RequestRender()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Makes the scheduler's bar items act on its control. The printing, schedule file and zoom
    ''' items belong to the library, not to the program: they are shown and do nothing.</summary>
    Public Class SchedulerBarController
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property BarItems As New List(Of BarItem)
        Public Property Control As SchedulerControl

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item In BarItems
                AddHandler item.ItemClick, AddressOf OnItemClick
            Next
            For Each item In BarItems.OfType(Of SwitchShowWorkTimeOnlyItem)()
                AddHandler item.CheckedChanged, AddressOf OnWorkTimeOnlyChanged
            Next
            AddHandler Control.ActiveViewChanged, Sub() ShowChecks()
            AddHandler Control.GroupTypeChanged, Sub() ShowChecks()
            ' A disabled control (an ended trial, for one) takes no command from its items.
            AddHandler Control.EnabledChanged, Sub() BarItems.ForEach(Sub(item) item.Enabled = Control.Enabled)
            ShowChecks()
        End Sub

        ''' <summary>
        ''' Only these view, group, new appointment, navigation, today and delete items act in this
        ''' stub. Clicking any other bar item is ignored here, for example recurring appointments,
        ''' time scales, status, label, recurrence, split, occurrence and series commands. The
        ''' library runs each item's command. Checked items such as Compress Weekend and Cell Auto
        ''' Height also change nothing in this stub, apart from Working Hours.
        ''' </summary>
        Private Sub OnItemClick(sender As Object, e As ItemClickEventArgs)
            If Not Control.Enabled Then Return
            Dim view = TryCast(e.Item, SchedulerViewItem)
            Dim group = TryCast(e.Item, SchedulerGroupItem)
            If view IsNot Nothing Then Control.ActiveViewType = view.ViewType
            If group IsNot Nothing Then Control.GroupType = group.GroupType
            If TypeOf e.Item Is NewAppointmentItem Then Control.CreateNewAppointment()
            If TypeOf e.Item Is NavigateViewBackwardItem Then Control.Navigate(-1)
            If TypeOf e.Item Is NavigateViewForwardItem Then Control.Navigate(1)
            If TypeOf e.Item Is GotoTodayItem Then Control.Start = Date.Today
            If TypeOf e.Item Is DeleteAppointmentsItem Then Control.DeleteSelectedAppointment()
            ShowChecks()
        End Sub

        Private Sub OnWorkTimeOnlyChanged(sender As Object, e As ItemClickEventArgs)
            For Each view In {Control.DayView, Control.WorkWeekView, Control.FullWeekView}
                view.ShowWorkTimeOnly = CType(e.Item, BarCheckItem).Checked
            Next
        End Sub

        Private Sub ShowChecks()
            For Each item In BarItems.OfType(Of SchedulerViewItem)()
                item.Checked = item.ViewType = Control.ActiveViewType
            Next
            For Each item In BarItems.OfType(Of SchedulerGroupItem)()
                item.Checked = item.GroupType = Control.GroupType
            Next
        End Sub
    End Class

#Region "Bar items"
    Public Class SchedulerButtonItem
        Inherits BarButtonItem
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
    End Class

    Public Class SchedulerCheckItem
        Inherits BarCheckItem
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
    End Class

    Public Class SchedulerEditItem
        Inherits BarEditItem
        Public Property UseCommandCaption As Boolean
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
    End Class

    Public Class SchedulerViewItem
        Inherits SchedulerCheckItem
        Public ReadOnly Property ViewType As SchedulerViewType
        Public Sub New(caption As String, viewType As SchedulerViewType)
            MyBase.New(caption)
            Me.ViewType = viewType
        End Sub
    End Class

    Public Class SchedulerGroupItem
        Inherits SchedulerCheckItem
        Public ReadOnly Property GroupType As SchedulerGroupType
        Public Sub New(caption As String, groupType As SchedulerGroupType)
            MyBase.New(caption)
            Me.GroupType = groupType
        End Sub
    End Class

    Public Class OpenScheduleItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Open")
        End Sub
    End Class

    Public Class SaveScheduleItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Save")
        End Sub
    End Class

    Public Class PrintPreviewItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Print Preview")
        End Sub
    End Class

    Public Class PrintItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Print")
        End Sub
    End Class

    Public Class PrintPageSetupItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Page Setup")
        End Sub
    End Class

    Public Class NewAppointmentItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("New Appointment")
        End Sub
    End Class

    Public Class NewRecurringAppointmentItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("New Recurring Appointment")
        End Sub
    End Class

    Public Class NavigateViewBackwardItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Backward")
        End Sub
    End Class

    Public Class NavigateViewForwardItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Forward")
        End Sub
    End Class

    Public Class GotoTodayItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Today")
        End Sub
    End Class

    Public Class ViewZoomInItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Zoom In")
        End Sub
    End Class

    Public Class ViewZoomOutItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Zoom Out")
        End Sub
    End Class

    Public Class SwitchTimeScalesItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Time Scales")
        End Sub
    End Class

    Public Class SwitchTimeScalesCaptionItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Time Scale Captions")
        End Sub
    End Class

    Public Class EditAppointmentQueryItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Open")
        End Sub
    End Class

    Public Class EditOccurrenceUICommandItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Open Occurrence")
        End Sub
    End Class

    Public Class EditSeriesUICommandItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Open Series")
        End Sub
    End Class

    Public Class DeleteAppointmentsItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Delete")
        End Sub
    End Class

    Public Class DeleteOccurrenceItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Delete Occurrence")
        End Sub
    End Class

    Public Class DeleteSeriesItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Delete Series")
        End Sub
    End Class

    Public Class SplitAppointmentItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Split")
        End Sub
    End Class

    Public Class ChangeAppointmentStatusItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Show Time As")
        End Sub
    End Class

    Public Class ChangeAppointmentLabelItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Label As")
        End Sub
    End Class

    Public Class ToggleRecurrenceItem
        Inherits SchedulerButtonItem
        Public Sub New()
            MyBase.New("Recurrence")
        End Sub
    End Class

    Public Class SwitchCompressWeekendItem
        Inherits SchedulerCheckItem
        Public Sub New()
            MyBase.New("Compress Weekend")
        End Sub
    End Class

    Public Class SwitchShowWorkTimeOnlyItem
        Inherits SchedulerCheckItem
        Public Sub New()
            MyBase.New("Working Hours")
        End Sub
    End Class

    Public Class SwitchCellsAutoHeightItem
        Inherits SchedulerCheckItem
        Public Sub New()
            MyBase.New("Cell Auto Height")
        End Sub
    End Class

    Public Class ChangeScaleWidthItem
        Inherits SchedulerEditItem
        Public Sub New()
            MyBase.New("Scale Width")
        End Sub
    End Class

    Public Class ChangeSnapToCellsUIItem
        Inherits SchedulerEditItem
        Public Sub New()
            MyBase.New("Snap to Cells")
        End Sub
    End Class

    Public Class ChangeAppointmentReminderItem
        Inherits SchedulerEditItem
        Public Sub New()
            MyBase.New("Reminder")
        End Sub
    End Class

    Public Class SwitchToDayViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Day", SchedulerViewType.Day)
        End Sub
    End Class

    Public Class SwitchToWorkWeekViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Work Week", SchedulerViewType.WorkWeek)
        End Sub
    End Class

    Public Class SwitchToWeekViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Week", SchedulerViewType.Week)
        End Sub
    End Class

    Public Class SwitchToFullWeekViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Full Week", SchedulerViewType.FullWeek)
        End Sub
    End Class

    Public Class SwitchToMonthViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Month", SchedulerViewType.Month)
        End Sub
    End Class

    Public Class SwitchToTimelineViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Timeline", SchedulerViewType.Timeline)
        End Sub
    End Class

    Public Class SwitchToGanttViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Gantt", SchedulerViewType.Gantt)
        End Sub
    End Class

    Public Class SwitchToAgendaViewItem
        Inherits SchedulerViewItem
        Public Sub New()
            MyBase.New("Agenda", SchedulerViewType.Agenda)
        End Sub
    End Class

    Public Class GroupByNoneItem
        Inherits SchedulerGroupItem
        Public Sub New()
            MyBase.New("Group by None", SchedulerGroupType.None)
        End Sub
    End Class

    Public Class GroupByDateItem
        Inherits SchedulerGroupItem
        Public Sub New()
            MyBase.New("Group by Date", SchedulerGroupType.[Date])
        End Sub
    End Class

    Public Class GroupByResourceItem
        Inherits SchedulerGroupItem
        Public Sub New()
            MyBase.New("Group by Resource", SchedulerGroupType.Resource)
        End Sub
    End Class
#End Region

#Region "Ribbon pages and groups"
    Public Class CalendarToolsRibbonPageCategory
        Inherits RibbonPageCategory
        Public Property Control As SchedulerControl
    End Class

    Public Class FileRibbonPage
        Inherits RibbonPage
        Public Sub New()
            Text = "File"
        End Sub
    End Class

    Public Class HomeRibbonPage
        Inherits RibbonPage
        Public Sub New()
            Text = "Home"
        End Sub
    End Class

    Public Class ViewRibbonPage
        Inherits RibbonPage
        Public Sub New()
            Text = "View"
        End Sub
    End Class

    Public Class AppointmentRibbonPage
        Inherits RibbonPage
        Public Sub New()
            Text = "Appointment"
        End Sub
    End Class

    Public Class CommonRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Common"
        End Sub
    End Class

    Public Class PrintRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Print"
        End Sub
    End Class

    Public Class AppointmentRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Appointment"
        End Sub
    End Class

    Public Class NavigatorRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Navigate"
        End Sub
    End Class

    Public Class ArrangeRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Arrange"
        End Sub
    End Class

    Public Class GroupByRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Group By"
        End Sub
    End Class

    Public Class ActiveViewRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Active View"
        End Sub
    End Class

    Public Class TimeScaleRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Time Scale"
        End Sub
    End Class

    Public Class LayoutRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Layout"
        End Sub
    End Class

    Public Class ActionsRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Actions"
        End Sub
    End Class

    Public Class OptionsRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Options"
        End Sub
    End Class
#End Region

    Public Class RepositoryItemResourcesComboBox
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemDuration
        Inherits RepositoryItem
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean
        Public Property DisabledStateText As String
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ShowEmptyItem As Boolean
        Public Property ValidateOnEnterKey As Boolean
    End Class
End Namespace
