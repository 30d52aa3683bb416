' Stand-in for the DevExpress WinForms scheduler's data side (a commercial library that no registry serves):
' appointments read from and written to the bound BindingSource rows through the storage's mappings.
Imports DevExpress.XtraScheduler.Drawing

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerViewType
        Day
        Week
        Month
        Timeline
        WorkWeek
        FullWeek
        Gantt
        Agenda
    End Enum

    Public Enum SchedulerGroupType
        None
        [Date]
        Resource
    End Enum

    <Flags>
    Public Enum WeekDays
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
    End Enum

    Public Enum AppointmentType
        ''' <summary>
        ''' Only Normal exists here, while DevExpress also has pattern and occurrence types; this
        ''' stub's Appointment exposes neither Type nor RecurrenceInfo, so a recurring row is
        ''' treated as one plain appointment.
        ''' </summary>
        Normal
    End Enum

    Public Class AppointmentCustomFieldMapping
        Public Property Name As String
        Public Property Member As String
        Public Sub New(name As String, member As String)
            Me.Name = name
            Me.Member = member
        End Sub
    End Class

    Public Class AppointmentMappingInfo
        Public Property AllDay As String
        Public Property AppointmentId As String
        Public Property Description As String
        Public Property [End] As String
        Public Property Label As String
        Public Property Location As String
        Public Property RecurrenceInfo As String
        Public Property ReminderInfo As String
        Public Property ResourceId As String
        Public Property Start As String
        Public Property Status As String
        Public Property Subject As String
        Public Property TimeZoneId As String
        Public Property Type As String
    End Class

    Public Class ResourceMappingInfo
        Public Property Caption As String
        Public Property Color As String
        Public Property Id As String
        Public Property Image As String
    End Class

#Region "Events"
    ''' <summary>
    ''' This stub's args carry no objects, whereas DevExpress's PersistentObjectsEventArgs lists the
    ''' affected appointments in its Objects collection.
    ''' </summary>
    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits EventArgs
        Public ReadOnly Property [Object] As Object
        Public Property Cancel As Boolean
        Public Sub New(obj As Object)
            Me.Object = obj
        End Sub
    End Class

    Public Delegate Sub PersistentObjectsEventHandler(sender As Object, e As PersistentObjectsEventArgs)
    Public Delegate Sub PersistentObjectCancelEventHandler(sender As Object, e As PersistentObjectCancelEventArgs)

    Public Class AppointmentFormEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Property OpenRecurrenceForm As Boolean
        Public Property DialogResult As DialogResult
        Public Property Handled As Boolean
        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class

    Public Delegate Sub AppointmentFormEventHandler(sender As Object, e As AppointmentFormEventArgs)

    Public Class RemindersFormEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointments As List(Of Appointment)
        Public Property Handled As Boolean
        Public Sub New(appointments As List(Of Appointment))
            Me.Appointments = appointments
        End Sub
    End Class

    Public Delegate Sub RemindersFormEventHandler(sender As Object, e As RemindersFormEventArgs)

    Public Class AppointmentViewInfoCustomizingEventArgs
        Inherits EventArgs
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
        Public Sub New(viewInfo As AppointmentViewInfo)
            Me.ViewInfo = viewInfo
        End Sub
    End Class

    Public Delegate Sub AppointmentViewInfoCustomizingEventHandler(sender As Object, e As AppointmentViewInfoCustomizingEventArgs)

    Public Class CustomizeAppointmentFlyoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Property Subject As String
        Public Property Location As String
        Public ReadOnly Property SubjectAppearance As New DevExpress.Utils.AppearanceObject
        Public Property ShowSubject As Boolean = True
        Public Property ShowStartDate As Boolean = True
        Public Property ShowEndDate As Boolean = True
        Public Property ShowLocation As Boolean = True
        Public Property ShowStatus As Boolean = True
        Public Property ShowReminder As Boolean = True
        Public Sub New(apt As Appointment)
            Appointment = apt
            Subject = apt.Subject
            Location = apt.Location
        End Sub
    End Class

    Public Delegate Sub CustomizeAppointmentFlyoutEventHandler(sender As Object, e As CustomizeAppointmentFlyoutEventArgs)
#End Region

#Region "Labels and statuses"
    Public Interface IAppointmentLabel
        ReadOnly Property Id As Object
        ReadOnly Property DisplayName As String
        ReadOnly Property Color As Color
        Sub SetColor(color As Color)
    End Interface

    Public Interface IAppointmentLabelStorage
        Inherits IEnumerable(Of IAppointmentLabel)
        Sub Clear()
        Function CreateNewLabel(id As Object, displayName As String, menuCaption As String) As IAppointmentLabel
        Function Add(label As IAppointmentLabel) As Integer
        Function GetById(id As Object) As IAppointmentLabel
    End Interface

    Public Class AppointmentStatus
        Public ReadOnly Property Id As Object
        Public ReadOnly Property DisplayName As String
        Public ReadOnly Property Brush As Brush
        Public Sub New(id As Object, displayName As String)
            Me.Id = id
            Me.DisplayName = displayName
        End Sub
        Public Sub SetBrush(brush As Brush)
            _Brush = brush
        End Sub
    End Class

    Public Interface IAppointmentStatusStorage
        Inherits IEnumerable(Of AppointmentStatus)
        Sub Clear()
        Function CreateNewStatus(id As Object, displayName As String, menuCaption As String) As AppointmentStatus
        Function Add(status As AppointmentStatus) As Integer
        Function GetById(id As Object) As AppointmentStatus
    End Interface

    Friend Class AppointmentLabel
        Implements IAppointmentLabel
        Public ReadOnly Property Id As Object Implements IAppointmentLabel.Id
        Public ReadOnly Property DisplayName As String Implements IAppointmentLabel.DisplayName
        Public ReadOnly Property Color As Color Implements IAppointmentLabel.Color
        Public Sub New(id As Object, displayName As String)
            Me.Id = id
            Me.DisplayName = displayName
        End Sub
        Public Sub SetColor(color As Color) Implements IAppointmentLabel.SetColor
            _Color = color
        End Sub
    End Class

    Friend Class AppointmentLabelStorage
        Inherits List(Of IAppointmentLabel)
        Implements IAppointmentLabelStorage
        Public Overloads Sub Clear() Implements IAppointmentLabelStorage.Clear
            MyBase.Clear()
        End Sub
        Public Function CreateNewLabel(id As Object, displayName As String, menuCaption As String) As IAppointmentLabel Implements IAppointmentLabelStorage.CreateNewLabel
            ' The menu caption is dropped in this stub; DevExpress's CreateNewLabel keeps it as
            ' the label's MenuCaption.
            Return New AppointmentLabel(id, displayName)
        End Function
        Public Overloads Function Add(label As IAppointmentLabel) As Integer Implements IAppointmentLabelStorage.Add
            MyBase.Add(label)
            Return Count - 1
        End Function
        Public Function GetById(id As Object) As IAppointmentLabel Implements IAppointmentLabelStorage.GetById
            Return Find(Function(l) $"{l.Id}" = $"{id}")
        End Function
    End Class

    Friend Class AppointmentStatusStorage
        Inherits List(Of AppointmentStatus)
        Implements IAppointmentStatusStorage
        Public Overloads Sub Clear() Implements IAppointmentStatusStorage.Clear
            MyBase.Clear()
        End Sub
        Public Function CreateNewStatus(id As Object, displayName As String, menuCaption As String) As AppointmentStatus Implements IAppointmentStatusStorage.CreateNewStatus
            ' The menu caption is dropped here too, unlike in DevExpress.
            Return New AppointmentStatus(id, displayName)
        End Function
        Public Overloads Function Add(status As AppointmentStatus) As Integer Implements IAppointmentStatusStorage.Add
            MyBase.Add(status)
            Return Count - 1
        End Function
        Public Function GetById(id As Object) As AppointmentStatus Implements IAppointmentStatusStorage.GetById
            Return Find(Function(s) $"{s.Id}" = $"{id}")
        End Function
    End Class
#End Region

#Region "Appointments"
    ''' <summary>An appointment. Until it is added to a storage it keeps its own values; once added, its
    ''' values are those of its row, read and written through the storage's mappings.</summary>
    Public Class Appointment
        Friend Storage As AppointmentStorage
        Friend Row As DataRow
        Friend ReadOnly Values As New Dictionary(Of String, Object)
        Private updating As Integer

        Public ReadOnly Property CustomFields As CustomFieldCollection
        Public ReadOnly Property Reminder As Reminder

        Friend Sub New(type As AppointmentType)
            CustomFields = New CustomFieldCollection(Me)
            Reminder = New Reminder(Me)
            SetValue("Type", CInt(type))
            For Each field In {"Subject", "Location", "Description"}
                SetValue(field, "")
            Next
        End Sub

        Friend Function GetValue(field As String) As Object
            Dim column = If(Row Is Nothing, Nothing, Storage.ColumnOf(field))
            If column IsNot Nothing AndAlso Row.RowState <> DataRowState.Deleted AndAlso Row.RowState <> DataRowState.Detached Then
                Dim value = Row(column)
                Values(field) = If(IsDBNull(value), Nothing, value)
            End If
            Dim own As Object = Nothing
            Values.TryGetValue(field, own)
            Return own
        End Function

        Friend Sub SetValue(field As String, value As Object)
            Values(field) = value
            If Row Is Nothing Then Return
            Dim column = Storage.ColumnOf(field)
            If column IsNot Nothing Then Row(column) = If(value, DBNull.Value)
            If updating = 0 Then Storage.OnChanged()
        End Sub

        Public Sub BeginUpdate()
            updating += 1
        End Sub

        Public Sub EndUpdate()
            updating -= 1
            If updating = 0 AndAlso Row IsNot Nothing Then Storage.OnChanged()
        End Sub

        Public Sub Delete()
            If Storage IsNot Nothing Then Storage.Remove(Me)
        End Sub

        Public ReadOnly Property Id As Object
            Get
                Return GetValue("AppointmentId")
            End Get
        End Property

        Public Property Start As Date
            Get
                Return CDate(If(GetValue("Start"), Date.MinValue))
            End Get
            Set(value As Date)
                SetValue("Start", value)
            End Set
        End Property

        Public Property [End] As Date
            Get
                Return CDate(If(GetValue("End"), Date.MinValue))
            End Get
            Set(value As Date)
                SetValue("End", value)
            End Set
        End Property

        Public Property AllDay As Boolean
            Get
                Return CBool(If(GetValue("AllDay"), False))
            End Get
            Set(value As Boolean)
                SetValue("AllDay", value)
            End Set
        End Property

        Public Property Subject As String
            Get
                Return CStr(If(GetValue("Subject"), ""))
            End Get
            Set(value As String)
                SetValue("Subject", value)
            End Set
        End Property

        Public Property Location As String
            Get
                Return CStr(If(GetValue("Location"), ""))
            End Get
            Set(value As String)
                SetValue("Location", value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return CStr(If(GetValue("Description"), ""))
            End Get
            Set(value As String)
                SetValue("Description", value)
            End Set
        End Property

        Public Property LabelKey As Object
            Get
                Return GetValue("Label")
            End Get
            Set(value As Object)
                SetValue("Label", value)
            End Set
        End Property

        Public Property StatusKey As Object
            Get
                Return GetValue("Status")
            End Get
            Set(value As Object)
                SetValue("Status", value)
            End Set
        End Property

        Public Property ResourceId As Object
            Get
                Return GetValue("ResourceId")
            End Get
            Set(value As Object)
                SetValue("ResourceId", value)
            End Set
        End Property

        ''' <summary>The reminder is kept in the ReminderInfo field as the time before the start.</summary>
        Public Property HasReminder As Boolean
            Get
                Return CStr(If(GetValue("ReminderInfo"), "")) <> ""
            End Get
            Set(value As Boolean)
                If value = HasReminder Then Return
                ' ReminderInfo holds TimeSpan text in this stub, such as 00:15:00 for the 15
                ' minutes set here, while DevExpress keeps XML describing the reminder there; XML
                ' fails TryParse, so TimeBeforeStart gives zero for it.
                SetValue("ReminderInfo", If(value, TimeSpan.FromMinutes(15).ToString(), ""))
            End Set
        End Property
    End Class

    Public Class Reminder
        Private ReadOnly owner As Appointment
        Friend Sub New(owner As Appointment)
            Me.owner = owner
        End Sub
        Public Property TimeBeforeStart As TimeSpan
            Get
                Dim span As TimeSpan
                TimeSpan.TryParse(CStr(If(owner.GetValue("ReminderInfo"), "")), span)
                Return span
            End Get
            Set(value As TimeSpan)
                owner.SetValue("ReminderInfo", value.ToString())
            End Set
        End Property
    End Class

    ''' <summary>The custom fields named by the storage's CustomFieldMappings, by name or by position.</summary>
    Public Class CustomFieldCollection
        Private ReadOnly owner As Appointment
        Friend Sub New(owner As Appointment)
            Me.owner = owner
        End Sub
        Default Public Property Item(name As String) As Object
            Get
                Return owner.GetValue("@" & name)
            End Get
            Set(value As Object)
                owner.SetValue("@" & name, value)
            End Set
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return Item(owner.Storage.CustomFieldMappings(index).Name)
            End Get
        End Property
    End Class

    Public Class AppointmentStorage
        Private ReadOnly owner As SchedulerStorage
        Private _source As BindingSource
        Private cache As New List(Of Appointment)
        Private stale As Boolean = True
        Private busy As Boolean
        Friend Event Changed As EventHandler

        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property CustomFieldMappings As New List(Of AppointmentCustomFieldMapping)
        Public ReadOnly Property Labels As IAppointmentLabelStorage = New AppointmentLabelStorage
        Public ReadOnly Property Statuses As IAppointmentStatusStorage = New AppointmentStatusStorage
        Public Property ResourceSharing As Boolean

        Friend Sub New(owner As SchedulerStorage)
            Me.owner = owner
        End Sub

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                If _source IsNot Nothing Then RemoveHandler _source.ListChanged, AddressOf OnListChanged
                _source = CType(value, BindingSource)
                AddHandler _source.ListChanged, AddressOf OnListChanged
                OnListChanged(Nothing, Nothing)
            End Set
        End Property

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If busy Then Return
            stale = True
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Function ColumnOf(field As String) As String
            If field.StartsWith("@") Then
                Dim custom = CustomFieldMappings.Find(Function(m) m.Name = field.Substring(1))
                Return custom?.Member
            End If
            Dim member = CStr(CallByName(Mappings, field, CallType.Get))
            Return If(String.IsNullOrEmpty(member), Nothing, member)
        End Function

        ''' <summary>The appointments of the bound rows; an appointment keeps its identity across a reload
        ''' of the rows (matched by its ID).</summary>
        Public ReadOnly Property Items As List(Of Appointment)
            Get
                If stale AndAlso _source IsNot Nothing Then
                    Dim fresh As New List(Of Appointment)
                    For Each view As DataRowView In _source.List
                        If view.IsNew Then Continue For
                        Dim id = view.Row(Mappings.AppointmentId)
                        Dim apt = cache.Find(Function(a) a.Row Is view.Row OrElse Object.Equals(a.Id, id))
                        If apt Is Nothing Then apt = New Appointment(AppointmentType.Normal) With {.Storage = Me}
                        apt.Row = view.Row
                        apt.GetValue("AppointmentId")
                        fresh.Add(apt)
                    Next
                    cache = fresh
                    stale = False
                End If
                Return cache
            End Get
        End Property

        Public Function Add(apt As Appointment) As Integer
            Dim e As New PersistentObjectCancelEventArgs(apt)
            owner.OnInserting(e)
            If e.Cancel Then Return -1
            Dim current = Items
            busy = True
            Try
                Dim view = CType(_source.AddNew(), DataRowView)
                apt.Storage = Me
                For Each field In apt.Values
                    Dim column = ColumnOf(field.Key)
                    If column IsNot Nothing Then view.Row(column) = If(field.Value, DBNull.Value)
                Next
                view.EndEdit()
                apt.Row = view.Row
                current.Add(apt)
            Finally
                busy = False
            End Try
            owner.OnInserted()
            RaiseEvent Changed(Me, EventArgs.Empty)
            Return current.IndexOf(apt)
        End Function

        Public Sub Remove(apt As Appointment)
            If apt.Row Is Nothing Then Return
            busy = True
            Try
                apt.Row.Delete()
                Items.Remove(apt)
            Finally
                busy = False
            End Try
            apt.Row = Nothing
            owner.OnDeleted()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnChanged()
            owner.OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Resource
        Public Property Id As Object
        Public Property Caption As String
    End Class

    Public Class ResourceStorage
        Private _source As BindingSource
        Friend Event Changed As EventHandler
        Public ReadOnly Property Mappings As New ResourceMappingInfo

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = CType(value, BindingSource)
                AddHandler _source.ListChanged, Sub() RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Items As List(Of Resource)
            Get
                Dim list As New List(Of Resource)
                If _source Is Nothing Then Return list
                For Each view As DataRowView In _source.List
                    ' New Resource objects are built at every read, so two reads never give the
                    ' same objects, whereas DevExpress keeps its resources between reads.
                    list.Add(New Resource With {.Id = view(Mappings.Id), .Caption = $"{view(Mappings.Caption)}"})
                Next
                Return list
            End Get
        End Property
    End Class

    ''' <summary>Holds the appointments and resources and tells of every insertion, change and deletion.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appointments As AppointmentStorage
        Public ReadOnly Property Resources As New ResourceStorage
        Public Event AppointmentInserting As PersistentObjectCancelEventHandler
        Public Event AppointmentsInserted As PersistentObjectsEventHandler
        Public Event AppointmentsChanged As PersistentObjectsEventHandler
        Public Event AppointmentsDeleted As PersistentObjectsEventHandler

        Public Sub New()
            Appointments = New AppointmentStorage(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Return New Appointment(type)
        End Function

        Friend Sub OnInserting(e As PersistentObjectCancelEventArgs)
            RaiseEvent AppointmentInserting(Me, e)
        End Sub

        Friend Sub OnInserted()
            RaiseEvent AppointmentsInserted(Me, New PersistentObjectsEventArgs())
        End Sub

        Friend Sub OnChanged()
            RaiseEvent AppointmentsChanged(Me, New PersistentObjectsEventArgs())
        End Sub

        Friend Sub OnDeleted()
            RaiseEvent AppointmentsDeleted(Me, New PersistentObjectsEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
#End Region
End Namespace

Namespace DevExpress.XtraScheduler.Drawing
    Public Class SelectableIntervalViewInfo
        Public Property ToolTipText As String = ""
    End Class

    Public Class AppointmentViewInfo
        Inherits SelectableIntervalViewInfo
        Public ReadOnly Property Appointment As Appointment
        Public Property DisplayText As String
        Public Sub New(apt As Appointment)
            Appointment = apt
            DisplayText = apt.Subject
        End Sub
    End Class
End Namespace
