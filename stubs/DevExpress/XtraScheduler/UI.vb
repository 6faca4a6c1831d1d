' Stand-in for the vendor's DevExpress.XtraScheduler commands, UI helpers (edit-form controller,
' view selector and navigator bars, date navigator), time rulers and print styles (the library
' can't be had here).
Imports System.ComponentModel
Imports DevExpress.XtraBars

Namespace DevExpress.XtraScheduler

    Public Class TimeRulerTimeZone
        Public Property DaylightBias As TimeSpan
        Public Property DaylightDate As Date
        Public Property DaylightZoneName As String = ""
        Public Property DisplayName As String = ""
        Public Property StandardDate As Date
        Public Property StandardZoneName As String = ""
        Public Property UtcOffset As TimeSpan
    End Class

    ''' <summary>A time ruler of the day views; the times are shown in the machine's zone.</summary>
    Public Class TimeRuler
        Public ReadOnly Property TimeZone As New TimeRulerTimeZone
        Public Property UseClientTimeZone As Boolean = True
    End Class

    ''' <summary>
    ''' A month calendar beside the scheduler: picking a day moves the scheduler there, and it shows
    ''' the days the scheduler shows.
    ''' </summary>
    Public Class DateNavigator
        Inherits MonthCalendar
        Implements ISupportInitialize
        Private m_Scheduler As SchedulerControl
        Private m_Syncing As Boolean

        ''' <summary>
        ''' This navigator is built on the Windows Forms MonthCalendar and follows the scheduler
        ''' only through VisibleIntervalChanged and OnDateSelected in this stub, whereas the
        ''' DevExpress DateNavigator is DevExpress's own calendar control and not a MonthCalendar.
        ''' </summary>
        Public Sub New()
            MaxSelectionCount = 42
            Font = New Font(FontFamily.GenericSansSerif, 8.0F) ' Mono's calendar drew no days at its 8.25 pt default
        End Sub

        Public Property HotDate As Date?

        Public Property SchedulerControl As SchedulerControl
            Get
                Return m_Scheduler
            End Get
            Set(value As SchedulerControl)
                If m_Scheduler IsNot Nothing Then RemoveHandler m_Scheduler.VisibleIntervalChanged, AddressOf Scheduler_VisibleIntervalChanged
                m_Scheduler = value
                If m_Scheduler IsNot Nothing Then
                    AddHandler m_Scheduler.VisibleIntervalChanged, AddressOf Scheduler_VisibleIntervalChanged
                    ShowSchedulerDays()
                End If
            End Set
        End Property

        Private Sub Scheduler_VisibleIntervalChanged(sender As Object, e As EventArgs)
            ShowSchedulerDays()
        End Sub

        ''' <summary>Selects the days the scheduler shows.</summary>
        Private Sub ShowSchedulerDays()
            If m_Scheduler Is Nothing OrElse m_Syncing Then Return
            Dim vis = m_Scheduler.VisibleInterval()
            If vis.Start < MinDate OrElse vis.End > MaxDate Then Return
            m_Syncing = True
            Try
                SetSelectionRange(vis.Start, vis.End.AddDays(-1))
            Finally
                m_Syncing = False
            End Try
        End Sub

        ''' <summary>A day picked by the user becomes the scheduler's start.</summary>
        Protected Overrides Sub OnDateSelected(drevent As DateRangeEventArgs)
            MyBase.OnDateSelected(drevent)
            If m_Scheduler Is Nothing OrElse m_Syncing Then Return
            m_Syncing = True
            Try
                m_Scheduler.Start = drevent.Start
            Finally
                m_Syncing = False
            End Try
            ShowSchedulerDays()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Commands

    ''' <summary>A command of the scheduler.</summary>
    Public MustInherit Class SchedulerCommand
        Protected ReadOnly Control As SchedulerControl
        Protected Sub New(control As SchedulerControl)
            Me.Control = control
        End Sub
        Public MustOverride Sub Execute()
    End Class

    ''' <summary>Makes an appointment over the selected interval (and resource) and opens its edit form.</summary>
    Public Class NewAppointmentCommand
        Inherits SchedulerCommand
        Public Sub New(control As SchedulerControl)
            MyBase.New(control)
        End Sub
        Public Overrides Sub Execute()
            Dim sel = Control.SelectedInterval
            Dim apt As New Appointment(sel.Start, sel.End)
            apt.AllDay = sel.Start.TimeOfDay = TimeSpan.Zero AndAlso sel.End.TimeOfDay = TimeSpan.Zero AndAlso sel.End > sel.Start
            If Not TypeOf Control.SelectedResource.Id Is Native.EmptyResource Then apt.ResourceIds.Add(Control.SelectedResource.Id)
            Control.ShowEditForm(apt)
        End Sub
    End Class

    ''' <summary>Opens the edit form of the one selected appointment.</summary>
    Public Class EditAppointmentQueryCommand
        Inherits SchedulerCommand
        Public Sub New(control As SchedulerControl)
            MyBase.New(control)
        End Sub
        Public Overrides Sub Execute()
            If Control.SelectedAppointments.Count = 1 Then Control.ShowEditForm(Control.SelectedAppointments(0))
        End Sub
    End Class

    ''' <summary>Deletes the selected appointments (each through AppointmentDeleting, which may ask).</summary>
    Public Class DeleteAppointmentsQueryCommand
        Inherits SchedulerCommand
        Public Sub New(control As SchedulerControl)
            MyBase.New(control)
        End Sub
        Public Overrides Sub Execute()
            If Control.Storage Is Nothing Then Return
            For Each apt In Control.SelectedAppointments.ToList()
                Control.Storage.Appointments.Remove(apt)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.UI

    ''' <summary>
    ''' Holds what an edit form changes of an appointment (times, all day, subject, resources) until
    ''' ApplyChanges writes it to the appointment, as one change (or adds the new appointment).
    ''' Custom fields set on the appointment meanwhile are kept and written with it.
    ''' </summary>
    Public Class AppointmentFormController
        Private ReadOnly m_Control As SchedulerControl
        Private ReadOnly m_Apt As Appointment
        Private m_Start As Date
        Private m_End As Date
        Private m_AllDay As Boolean

        Public Sub New(control As SchedulerControl, apt As Appointment)
            m_Control = control
            m_Apt = apt
            m_Start = apt.Start
            m_End = apt.End
            m_AllDay = apt.AllDay
            Subject = apt.Subject
            For Each id In apt.ResourceIds
                ResourceIds.Add(id)
            Next
            If Not IsNewAppointment Then apt.BeginEdit()
        End Sub

        Public Property Subject As String
        Public ReadOnly Property ResourceIds As New AppointmentResourceIdCollection

        Public ReadOnly Property IsNewAppointment As Boolean
            Get
                Return m_Control.Storage Is Nothing OrElse m_Control.Storage.Appointments.IsNewAppointment(m_Apt)
            End Get
        End Property

        ''' <summary>The start as the form shows it; setting it keeps the duration.</summary>
        Public Property DisplayStart As Date
            Get
                Return m_Start
            End Get
            Set(value As Date)
                Dim d = m_End - m_Start
                m_Start = If(m_AllDay, value.Date, value)
                m_End = m_Start + d
            End Set
        End Property
        ''' <summary>The end as the form shows it: for an all-day appointment its last day.</summary>
        Public Property DisplayEnd As Date
            Get
                Return If(m_AllDay, m_End.Date.AddDays(If(m_End.TimeOfDay = TimeSpan.Zero AndAlso m_End > m_Start, -1, 0)), m_End)
            End Get
            Set(value As Date)
                m_End = If(m_AllDay, value.Date.AddDays(1), value)
            End Set
        End Property

        ''' <summary>All day: the start goes to midnight and the end to the midnight after the last day.</summary>
        Public Property AllDay As Boolean
            Get
                Return m_AllDay
            End Get
            Set(value As Boolean)
                If value = m_AllDay Then Return
                If value Then
                    m_Start = m_Start.Date
                    m_End = If(m_End.TimeOfDay = TimeSpan.Zero AndAlso m_End > m_Start, m_End, m_End.Date.AddDays(1))
                End If
                m_AllDay = value
            End Set
        End Property

        ''' <summary>Conflicting appointments are allowed: always True.</summary>
        Public Function IsConflictResolved() As Boolean
            ' Always True in this stub, so an edit form never rejects an appointment that overlaps
            ' others, whereas the DevExpress controller checks the edited appointment against the
            ' others when the scheduler's options do not allow conflicts.
            Return True
        End Function

        ''' <summary>Writes the form's values to the appointment (AppointmentChanging/Changed), or adds a new one (Inserting/Inserted).</summary>
        Public Sub ApplyChanges()
            Dim isNew = IsNewAppointment
            If Not isNew AndAlso m_Apt.EditLevel = 0 Then m_Apt.BeginEdit()
            m_Apt.Start = m_Start
            m_Apt.End = m_End
            m_Apt.AllDay = m_AllDay
            m_Apt.Subject = Subject
            m_Apt.ResourceIds.BeginUpdate()
            m_Apt.ResourceIds.Clear()
            For Each id In ResourceIds
                m_Apt.ResourceIds.Add(id)
            Next
            m_Apt.ResourceIds.EndUpdate()
            If isNew Then
                If m_Control.Storage IsNot Nothing Then m_Control.Storage.Appointments.Add(m_Apt)
            Else
                m_Apt.EndEdit()
            End If
        End Sub

        ''' <summary>Deletes the appointment from the storage (AppointmentDeleting/Deleted).</summary>
        Public Sub DeleteAppointment()
            If IsNewAppointment Then Return
            m_Control.Storage.Appointments.Remove(m_Apt)
        End Sub
    End Class

    ''' <summary>The bar of the view items.</summary>
    Public Class ViewSelectorBar
        Inherits Bar
        Public Property FloatLocation As Point
        Public Property Offset As Integer
    End Class

    ''' <summary>The bar of the navigation items.</summary>
    Public Class ViewNavigatorBar
        Inherits Bar
        Public Property FloatLocation As Point
        Public Property Offset As Integer
    End Class

    ''' <summary>An item that switches the scheduler to its view; checked while that view is shown.</summary>
    Public Class ViewSelectorItem
        Inherits BarButtonItem
        Private m_Checked As Boolean
        Private m_Type As SchedulerViewType
        Friend Scheduler As SchedulerControl

        Public Sub New()
            Caption = m_Type.ToString()
        End Sub
        Public Property LargeGlyph As Image
        Public Property SchedulerViewType As SchedulerViewType
            Get
                Return m_Type
            End Get
            Set(value As SchedulerViewType)
                m_Type = value
                Caption = If(value = SchedulerViewType.WorkWeek, "Work Week", value.ToString())
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                m_Checked = value
                UpdateViews()
            End Set
        End Property
        ''' <summary>
        ''' In this stub the checked state reaches the bar through ToolStripButton or
        ''' ToolStripMenuItem views, whereas DevExpress XtraBars draws its own bar items and does
        ''' not use ToolStrip items.
        ''' </summary>
        Protected Friend Overrides Sub ApplyView(link As BarItemLink, v As ToolStripItem)
            MyBase.ApplyView(link, v)
            If TypeOf v Is ToolStripButton Then CType(v, ToolStripButton).Checked = m_Checked
            If TypeOf v Is ToolStripMenuItem Then CType(v, ToolStripMenuItem).Checked = m_Checked
        End Sub
        Friend Overrides Sub PerformClick(link As BarItemLink)
            If Enabled AndAlso Scheduler IsNot Nothing Then Scheduler.ActiveViewType = m_Type
            MyBase.PerformClick(link)
        End Sub
    End Class

    ''' <summary>A navigation item of the scheduler.</summary>
    Public MustInherit Class ViewNavigatorItem
        Inherits BarButtonItem
        Friend Scheduler As SchedulerControl
        Protected Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Property LargeGlyph As Image
        Protected MustOverride Sub Navigate(scheduler As SchedulerControl)
        Friend Overrides Sub PerformClick(link As BarItemLink)
            If Enabled AndAlso Scheduler IsNot Nothing Then Navigate(Scheduler)
            MyBase.PerformClick(link)
        End Sub
    End Class
    Public Class ViewNavigatorBackwardItem
        Inherits ViewNavigatorItem
        Public Sub New()
            MyBase.New("Backward")
        End Sub
        Protected Overrides Sub Navigate(scheduler As SchedulerControl)
            scheduler.Navigate(-1)
        End Sub
    End Class
    Public Class ViewNavigatorForwardItem
        Inherits ViewNavigatorItem
        Public Sub New()
            MyBase.New("Forward")
        End Sub
        Protected Overrides Sub Navigate(scheduler As SchedulerControl)
            scheduler.Navigate(1)
        End Sub
    End Class
    Public Class ViewNavigatorTodayItem
        Inherits ViewNavigatorItem
        Public Sub New()
            MyBase.New("Today")
        End Sub
        Protected Overrides Sub Navigate(scheduler As SchedulerControl)
            scheduler.GoToToday()
        End Sub
    End Class
    Public Class ViewNavigatorZoomInItem
        Inherits ViewNavigatorItem
        Public Sub New()
            MyBase.New("Zoom In")
        End Sub
        Protected Overrides Sub Navigate(scheduler As SchedulerControl)
            scheduler.Zoom(True)
        End Sub
    End Class
    Public Class ViewNavigatorZoomOutItem
        Inherits ViewNavigatorItem
        Public Sub New()
            MyBase.New("Zoom Out")
        End Sub
        Protected Overrides Sub Navigate(scheduler As SchedulerControl)
            scheduler.Zoom(False)
        End Sub
    End Class

    ''' <summary>Joins the bar manager's items of one kind to a scheduler.</summary>
    Public MustInherit Class SchedulerBarController
        Inherits Component
        Implements ISupportInitialize
        Private m_Manager As BarManager
        Private m_Scheduler As SchedulerControl

        Protected Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property BarManager As BarManager
            Get
                Return m_Manager
            End Get
            Set(value As BarManager)
                m_Manager = value
                Bind()
            End Set
        End Property
        Public Property SchedulerControl As SchedulerControl
            Get
                Return m_Scheduler
            End Get
            Set(value As SchedulerControl)
                If m_Scheduler IsNot Nothing Then RemoveHandler m_Scheduler.ActiveViewChanged, AddressOf Scheduler_ActiveViewChanged
                m_Scheduler = value
                If m_Scheduler IsNot Nothing Then AddHandler m_Scheduler.ActiveViewChanged, AddressOf Scheduler_ActiveViewChanged
                Bind()
            End Set
        End Property
        Private Sub Scheduler_ActiveViewChanged(sender As Object, e As EventArgs)
            Bind()
        End Sub
        Protected MustOverride Sub BindItem(item As BarItem, scheduler As SchedulerControl)
        Private Sub Bind()
            If m_Manager Is Nothing Then Return
            For Each item In m_Manager.Items
                BindItem(item, m_Scheduler)
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Bind()
        End Sub
    End Class

    ''' <summary>Joins the view items to the scheduler and checks the active view's.</summary>
    Public Class ViewSelector
        Inherits SchedulerBarController
        Public Sub New()
            MyBase.New(Nothing)
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Protected Overrides Sub BindItem(item As BarItem, scheduler As SchedulerControl)
            Dim vi = TryCast(item, ViewSelectorItem)
            If vi Is Nothing Then Return
            vi.Scheduler = scheduler
            If scheduler IsNot Nothing Then vi.Checked = vi.SchedulerViewType = scheduler.ActiveViewType
        End Sub
    End Class

    ''' <summary>Joins the navigation items to the scheduler.</summary>
    Public Class ViewNavigator
        Inherits SchedulerBarController
        Public Sub New()
            MyBase.New(Nothing)
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Protected Overrides Sub BindItem(item As BarItem, scheduler As SchedulerControl)
            If TypeOf item Is ViewNavigatorItem Then CType(item, ViewNavigatorItem).Scheduler = scheduler
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Printing

    Public Enum ResourcesKind
        All = 0
        Visible
        OnScreen
    End Enum

    Public Enum SchedulerPrintStyleKind
        Daily = 0
        Weekly
        Monthly
        TriFold
        CalendarDetails
        Memo
    End Enum

    Public Class PrintResourceOptions
        Public Property ResourcesKind As ResourcesKind
    End Class

    ''' <summary>A print style: its fonts and options (the printed table is the scheduler's GetPrintTable).</summary>
    Public MustInherit Class SchedulerPrintStyle
        Protected Sub New(kind As SchedulerPrintStyleKind)
            Me.Kind = kind
        End Sub
        Public ReadOnly Property Kind As SchedulerPrintStyleKind
        Public Property AppointmentFont As Font
        Public Property HeadingsFont As Font
        Public ReadOnly Property ResourceOptions As New PrintResourceOptions
    End Class

    Public Class DailyPrintStyle
        Inherits SchedulerPrintStyle
        Public Sub New()
            MyBase.New(SchedulerPrintStyleKind.Daily)
        End Sub
        Public Property CalendarHeaderVisible As Boolean = True
        Public Property PrintAllAppointments As Boolean
        Public Property UseActiveViewTimeScale As Boolean
        ''' <summary>The time of day printed.</summary>
        Public Property PrintTime As TimeOfDayInterval
    End Class

    Public Class WeeklyPrintStyle
        Inherits SchedulerPrintStyle
        Public Sub New()
            MyBase.New(SchedulerPrintStyleKind.Weekly)
        End Sub
        Public Property PrintAllAppointments As Boolean
        Public Property UseActiveViewTimeScale As Boolean
    End Class

    Public Class MonthlyPrintStyle
        Inherits SchedulerPrintStyle
        Public Sub New()
            MyBase.New(SchedulerPrintStyleKind.Monthly)
        End Sub
    End Class

    Public Class TriFoldPrintStyle
        Inherits SchedulerPrintStyle
        Public Sub New()
            MyBase.New(SchedulerPrintStyleKind.TriFold)
        End Sub
    End Class

    Public Class CalendarDetailsPrintStyle
        Inherits SchedulerPrintStyle
        Public Sub New()
            MyBase.New(SchedulerPrintStyleKind.CalendarDetails)
        End Sub
    End Class

    Public Class MemoPrintStyle
        Inherits SchedulerPrintStyle
        Public Sub New()
            MyBase.New(SchedulerPrintStyleKind.Memo)
        End Sub
    End Class

    ''' <summary>The scheduler's print styles, found by kind.</summary>
    Public Class SchedulerPrintStyleCollection
        Private ReadOnly list As New List(Of SchedulerPrintStyle)
        Public Sub Add(style As SchedulerPrintStyle)
            list.Add(style)
        End Sub
        Default Public ReadOnly Property Item(kind As SchedulerPrintStyleKind) As SchedulerPrintStyle
            Get
                Return list.FirstOrDefault(Function(s) s.Kind = kind)
            End Get
        End Property
    End Class

End Namespace
