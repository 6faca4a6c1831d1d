' Stand-in for the vendor's DevExpress.XtraScheduler.SchedulerControl (the library can't be had
' here): a plain owner-drawn appointment book with day, work-week, week and month grids, resource
' columns, selection, moving and resizing of appointments, and the events the program handles.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Printing

Namespace DevExpress.XtraScheduler

    ''' <summary>A view of the scheduler; its selection is the scheduler's.</summary>
    Public Class SchedulerViewBase
        Protected ReadOnly Control As SchedulerControl
        Friend Sub New(control As SchedulerControl)
            Me.Control = control
        End Sub
        Public ReadOnly Property SelectedInterval As TimeInterval
            Get
                Return Control.SelectedInterval
            End Get
        End Property
    End Class

    Public Class TimeRulerCollection
        Inherits DXCollection(Of TimeRuler)
    End Class

    ''' <summary>A view of time-of-day rows: work time, first row shown, zoom (minutes a row).</summary>
    Public Class DayView
        Inherits SchedulerViewBase
        Private m_WorkTime As New TimeOfDayInterval(TimeSpan.FromHours(8), TimeSpan.FromHours(17))
        Private m_TopRowTime As TimeSpan = TimeSpan.FromHours(8)
        Friend SlotMinutes As Integer = 30
        Friend Sub New(control As SchedulerControl)
            MyBase.New(control)
        End Sub
        Public ReadOnly Property TimeRulers As New TimeRulerCollection
        Public Property WorkTime As TimeOfDayInterval
            Get
                Return m_WorkTime
            End Get
            Set(value As TimeOfDayInterval)
                m_WorkTime = value
                Control.Invalidate()
            End Set
        End Property
        Public Property TopRowTime As TimeSpan
            Get
                Return m_TopRowTime
            End Get
            Set(value As TimeSpan)
                m_TopRowTime = value
                Control.Invalidate()
            End Set
        End Property
    End Class

    Public Class WorkWeekView
        Inherits DayView
        Friend Sub New(control As SchedulerControl)
            MyBase.New(control)
        End Sub
    End Class

    Public Class SchedulerViewRepository
        Friend Sub New(control As SchedulerControl)
            DayView = New DayView(control)
            WorkWeekView = New WorkWeekView(control)
            WeekView = New SchedulerViewBase(control)
            MonthView = New SchedulerViewBase(control)
            TimelineView = New SchedulerViewBase(control)
        End Sub
        Public ReadOnly Property DayView As DayView
        Public ReadOnly Property WorkWeekView As WorkWeekView
        Public ReadOnly Property WeekView As SchedulerViewBase
        Public ReadOnly Property MonthView As SchedulerViewBase
        Public ReadOnly Property TimelineView As SchedulerViewBase
        Friend Function Item(type As SchedulerViewType) As SchedulerViewBase
            Select Case type
                Case SchedulerViewType.Day : Return DayView
                Case SchedulerViewType.WorkWeek : Return WorkWeekView
                Case SchedulerViewType.Week : Return WeekView
                Case SchedulerViewType.Month : Return MonthView
                Case Else : Return TimelineView
            End Select
        End Function
    End Class

    Public Class SchedulerOptionsBehavior
        Public Property RecurrentAppointmentDeleteAction As RecurrentAppointmentAction
        Public Property RecurrentAppointmentEditAction As RecurrentAppointmentAction
    End Class
    Public Class SchedulerOptionsCustomization
        ''' <summary>
        ''' Nothing in this stub reads this option, so a drag always moves the appointment; in
        ''' DevExpress, holding Ctrl while dragging copies the appointment when this option allows
        ''' it.
        ''' </summary>
        Public Property AllowAppointmentCopy As UsedAppointmentType
    End Class
    Public Class SchedulerOptionsLayout
        Public Property LayoutVersion As String = ""
    End Class
    Public Class SchedulerOptionsView
        Public Property ToolTipVisibility As ToolTipVisibility
    End Class

    ''' <summary>The scheduler's state: whether a modal edit form is open, whether the data may be reloaded.</summary>
    Public Class SchedulerStateService
        Private ReadOnly control As SchedulerControl
        Friend Sub New(control As SchedulerControl)
            Me.control = control
        End Sub
        Public ReadOnly Property IsModalFormOpened As Boolean
            Get
                Return control.ModalFormOpened
            End Get
        End Property
        ''' <summary>False while an edit form is open or an appointment is being dragged.</summary>
        Public ReadOnly Property IsDataRefreshAllowed As Boolean
            Get
                Return Not control.ModalFormOpened AndAlso Not control.Dragging
            End Get
        End Property
    End Class
    Public Class SchedulerServices
        Friend Sub New(control As SchedulerControl)
            SchedulerState = New SchedulerStateService(control)
        End Sub
        Public ReadOnly Property SchedulerState As SchedulerStateService
    End Class

    ''' <summary>The colours given to resources by their place in the list.</summary>
    Public Class SchedulerColorSchema
        Public Sub New(cell As Color)
            Me.Cell = cell
        End Sub
        Public Property Cell As Color
    End Class
    Public Class SchedulerColorSchemaCollection
        Private ReadOnly list As New List(Of SchedulerColorSchema)
        Friend Sub New()
            For Each c In {&HFFF4C3, &HD4E8FF, &HD9F2D0, &HFFDCDC, &HE8DDF7, &HFFE4C4, &HCCF2F2, &HF2F2CC, &HF7D9EE, &HE0E0E0}
                list.Add(New SchedulerColorSchema(Color.FromArgb(&HFF000000 Or c)))
            Next
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As SchedulerColorSchema
            Get
                Return list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
    End Class

    ''' <summary>The selected appointments; a change repaints the scheduler.</summary>
    Public Class AppointmentBaseCollection
        Inherits System.Collections.ObjectModel.Collection(Of Appointment)
        Private ReadOnly control As Control
        Friend Sub New(control As Control)
            Me.control = control
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Appointment)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            control.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            control.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            control.Invalidate()
        End Sub
    End Class

    Public Class AppointmentFormEventArgs
        Inherits EventArgs
        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public Property DialogResult As DialogResult
        ''' <summary>Set by the handler that showed its own form.</summary>
        Public Property Handled As Boolean
    End Class

    Public Class AppointmentDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(viewInfo As AppointmentViewInfo)
            Me.ViewInfo = viewInfo
            Text = viewInfo.Appointment.Subject
        End Sub
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
        Public ReadOnly Property Appointment As Appointment
            Get
                Return ViewInfo.Appointment
            End Get
        End Property
        Public Property Text As String
        Public Property Description As String = ""
    End Class

    Public Class AppointmentViewInfoCustomizingEventArgs
        Inherits EventArgs
        Public Sub New(viewInfo As AppointmentViewInfo)
            Me.ViewInfo = viewInfo
        End Sub
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
    End Class

    ''' <summary>A cell or other element about to be drawn: the handler draws it and sets Handled.</summary>
    Public Class CustomDrawObjectEventArgs
        Inherits EventArgs
        Private ReadOnly drawDefaultAction As Action
        Public Sub New(objectInfo As Object, bounds As Rectangle, graphics As Graphics, drawDefault As Action)
            Me.ObjectInfo = objectInfo
            Me.Bounds = bounds
            Me.Graphics = graphics
            Cache = New SchedulerGraphicsCache(graphics)
            drawDefaultAction = drawDefault
        End Sub
        Public ReadOnly Property ObjectInfo As Object
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Cache As SchedulerGraphicsCache
        Public Property Handled As Boolean
        ''' <summary>Draws the element as the scheduler would.</summary>
        Public Sub DrawDefault()
            If drawDefaultAction IsNot Nothing Then drawDefaultAction()
        End Sub
    End Class

    ''' <summary>The menu a right click opens; the handler may change or empty it.</summary>
    Public Class SchedulerPopupMenu
        Inherits ContextMenuStrip
    End Class

    Public Class PreparePopupMenuEventArgs
        Inherits EventArgs
        Public Sub New(menu As SchedulerPopupMenu)
            Me.Menu = menu
        End Sub
        Public ReadOnly Property Menu As SchedulerPopupMenu
    End Class

    ''' <summary>
    ''' The appointment book: the appointments of its storage in a day, work-week, week or month grid,
    ''' with a time ruler, work time and (grouped by resource) a column block for each resource shown.
    ''' </summary>
    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable

        Private Const RulerWidth As Integer = 52
        Private Const HeaderHeight As Integer = 20
        Private Const RowHeight As Integer = 20
        Private Const AptLineHeight As Integer = 18
        Private Const MonthWeeks As Integer = 5

        Private m_Storage As SchedulerStorage
        Private m_ViewType As SchedulerViewType = SchedulerViewType.Day
        Private m_Start As Date = Date.Today
        Private m_Selection As TimeInterval
        Private m_SelResource As Resource
        Private m_Initializing As Boolean
        Private m_UpdateLevel As Integer
        Friend ModalFormOpened As Boolean
        Friend Dragging As Boolean

        ' Layout of the last paint, for drawing and hit-testing.
        Private ReadOnly m_Cells As New List(Of TimeCell)
        Private ReadOnly m_Apts As New List(Of AppointmentViewInfo)
        Private ReadOnly m_Headers As New List(Of Tuple(Of Rectangle, String, Color))
        Private ReadOnly m_RulerLabels As New List(Of Tuple(Of Rectangle, String))
        Private m_IsMonth As Boolean
        Private ReadOnly m_VScroll As New VScrollBar With {.Dock = DockStyle.Right}

        ' Mouse state.
        Private m_Anchor As TimeCell
        Private m_DownCell As TimeCell
        Private m_Selecting As Boolean
        Private m_DragInfo As AppointmentViewInfo
        Private m_DragResize As Boolean
        Private m_DragPoint As Point
        Private m_DragTarget As TimeInterval
        Private m_DragToResource As Resource
        Private m_DragPreview As Rectangle
        Private m_TipApt As Appointment

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            Views = New SchedulerViewRepository(Me)
            Services = New SchedulerServices(Me)
            SelectedAppointments = New AppointmentBaseCollection(Me)
            m_Selection = DefaultSelection(m_Start)
            m_VScroll.Minimum = 0
            AddHandler m_VScroll.Scroll, AddressOf VScroll_Scroll
            AddHandler WorkDays.Changed, Sub() OnVisibleIntervalChanged()
            Controls.Add(m_VScroll)
        End Sub

#Region "Properties"
        Public ReadOnly Property Views As SchedulerViewRepository
        Public ReadOnly Property Services As SchedulerServices
        Public ReadOnly Property SelectedAppointments As AppointmentBaseCollection
        Public ReadOnly Property WorkDays As New WorkDaysCollection
        Public ReadOnly Property PrintStyles As New SchedulerPrintStyleCollection
        Public ReadOnly Property ResourceColorSchemas As New SchedulerColorSchemaCollection
        Public ReadOnly Property OptionsBehavior As New SchedulerOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization
        Public ReadOnly Property OptionsLayout As New SchedulerOptionsLayout
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property MenuManager As Object
        Public Property ToolTipController As ToolTipController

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
        Public ReadOnly Property ActiveView As SchedulerViewBase
            Get
                Return Views.Item(m_ViewType)
            End Get
        End Property

        Public Property Storage As SchedulerStorage
            Get
                Return m_Storage
            End Get
            Set(value As SchedulerStorage)
                If m_Storage IsNot Nothing Then RemoveHandler m_Storage.DataChanged, AddressOf Storage_DataChanged
                m_Storage = value
                If m_Storage IsNot Nothing Then AddHandler m_Storage.DataChanged, AddressOf Storage_DataChanged
                OnVisibleIntervalChanged()
            End Set
        End Property

        Public Property GroupType As SchedulerGroupType
            Get
                Return m_GroupType
            End Get
            Set(value As SchedulerGroupType)
                m_GroupType = value
                Invalidate()
            End Set
        End Property
        Private m_GroupType As SchedulerGroupType

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return m_ViewType
            End Get
            Set(value As SchedulerViewType)
                If m_ViewType = value Then Return
                m_ViewType = value
                m_Selection = DefaultSelection(m_Selection.Start)
                RaiseEvent ActiveViewChanged(Me, EventArgs.Empty)
                OnVisibleIntervalChanged()
            End Set
        End Property

        ''' <summary>The first day the view is built around.</summary>
        Public Property Start As Date
            Get
                Return m_Start
            End Get
            Set(value As Date)
                If m_Start = value.Date Then Return
                m_Start = value.Date
                OnVisibleIntervalChanged()
            End Set
        End Property

        ''' <summary>The selected span of time (in SelectedResource's column, when grouped).</summary>
        Public ReadOnly Property SelectedInterval As TimeInterval
            Get
                Return m_Selection
            End Get
        End Property
        Public ReadOnly Property SelectedResource As Resource
            Get
                Return If(m_SelResource, New Resource(Native.EmptyResource.Id, ""))
            End Get
        End Property
#End Region

#Region "Events"
        Public Event EditAppointmentFormShowing(sender As Object, e As AppointmentFormEventArgs)
        Public Event InitAppointmentDisplayText(sender As Object, e As AppointmentDisplayTextEventArgs)
        Public Event AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs)
        Public Event CustomDrawTimeCell(sender As Object, e As CustomDrawObjectEventArgs)
        Public Event PreparePopupMenu(sender As Object, e As PreparePopupMenuEventArgs)
        Public Event SelectionChanged As EventHandler
        Public Event VisibleIntervalChanged As EventHandler
        Friend Event ActiveViewChanged As EventHandler
#End Region

#Region "Update and initialisation"
        Public Sub BeginUpdate()
            m_UpdateLevel += 1
        End Sub
        Public Sub EndUpdate()
            If m_UpdateLevel > 0 Then m_UpdateLevel -= 1
            If m_UpdateLevel = 0 Then Invalidate()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            OnVisibleIntervalChanged()
        End Sub

        Private Sub Storage_DataChanged(sender As Object, e As EventArgs)
            For i = SelectedAppointments.Count - 1 To 0 Step -1
                If SelectedAppointments(i).Storage Is Nothing Then SelectedAppointments.RemoveAt(i)
            Next
            Invalidate()
        End Sub
#End Region

#Region "Intervals and navigation"
        Private ReadOnly Property IsDayLayout As Boolean
            Get
                ' Only the month view uses the grid of day boxes in this stub; the week and
                ' timeline views fall back to the time-row layout of the day views. In DevExpress,
                ' the week view shows day boxes with no time ruler, and the timeline runs across
                ' the control.
                Return m_ViewType <> SchedulerViewType.Month
            End Get
        End Property
        Private ReadOnly Property ActiveDayView As DayView
            Get
                Return If(m_ViewType = SchedulerViewType.WorkWeek, CType(Views.WorkWeekView, DayView), Views.DayView)
            End Get
        End Property

        Private Shared Function WeekStart(d As Date) As Date
            Dim first = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
            Return d.Date.AddDays(-((7 + d.DayOfWeek - first) Mod 7))
        End Function

        ''' <summary>The days the active view shows.</summary>
        Friend Function VisibleDays() As List(Of Date)
            Dim days As New List(Of Date)
            Select Case m_ViewType
                Case SchedulerViewType.Day
                    days.Add(m_Start)
                Case SchedulerViewType.Month
                    Dim ws = WeekStart(m_Start)
                    For i = 0 To MonthWeeks * 7 - 1
                        days.Add(ws.AddDays(i))
                    Next
                Case Else
                    Dim ws = WeekStart(m_Start)
                    For i = 0 To 6
                        If m_ViewType <> SchedulerViewType.WorkWeek OrElse WorkDays.IsWorkDay(ws.AddDays(i)) Then days.Add(ws.AddDays(i))
                    Next
                    If days.Count = 0 Then days.Add(m_Start)
            End Select
            Return days
        End Function

        Friend Function VisibleInterval() As TimeInterval
            Dim days = VisibleDays()
            Return New TimeInterval(days(0), days(days.Count - 1).AddDays(1))
        End Function

        Private Function DefaultSelection(day As Date) As TimeInterval
            If Not IsDayLayout Then Return New TimeInterval(day.Date, day.Date.AddDays(1))
            Dim s = day.Date + ActiveDayView.WorkTime.Start
            Return New TimeInterval(s, s.AddMinutes(ActiveDayView.SlotMinutes))
        End Function

        ''' <summary>Keeps the selection inside what is shown, then tells the handlers and the storage.</summary>
        Private Sub OnVisibleIntervalChanged()
            Dim vis = VisibleInterval()
            If m_Selection.Start < vis.Start OrElse m_Selection.End > vis.End OrElse (Not IsDayLayout AndAlso m_Selection.Start.TimeOfDay <> TimeSpan.Zero) Then
                m_Selection = DefaultSelection(If(m_Start >= vis.Start AndAlso m_Start < vis.End, m_Start, vis.Start))
            End If
            m_VScroll.Visible = IsDayLayout
            Invalidate()
            If m_Initializing Then Return
            RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
            If m_Storage IsNot Nothing Then m_Storage.RaiseFetchAppointments(vis)
        End Sub

        ''' <summary>One view's span back (-1) or on (1).</summary>
        Friend Sub Navigate(direction As Integer)
            Select Case m_ViewType
                Case SchedulerViewType.Day : Start = m_Start.AddDays(direction)
                Case SchedulerViewType.Month
                    Dim first As New Date(m_Start.Year, m_Start.Month, 1)
                    Start = If(m_Start = first, first.AddMonths(direction), If(direction > 0, first.AddMonths(1), first))
                Case Else : Start = m_Start.AddDays(7 * direction)
            End Select
        End Sub
        Friend Sub GoToToday()
            Start = Date.Today
            m_Selection = DefaultSelection(Date.Today)
            OnSelectionChanged()
        End Sub
        ''' <summary>Fewer (zoom in) or more (zoom out) minutes a row in the day views.</summary>
        Friend Sub Zoom(zoomIn As Boolean)
            If Not IsDayLayout Then Return
            Dim steps = {60, 30, 15, 10, 5}
            Dim i = Array.IndexOf(steps, ActiveDayView.SlotMinutes)
            i = Math.Max(0, Math.Min(steps.Length - 1, If(i < 0, 1, i) + If(zoomIn, 1, -1)))
            ActiveDayView.SlotMinutes = steps(i)
            Invalidate()
        End Sub
#End Region

#Region "Layout"
        ''' <summary>The resources given a column each (Nothing alone when not grouped).</summary>
        Private Function GroupResources() As List(Of Resource)
            If m_GroupType = SchedulerGroupType.Resource AndAlso m_Storage IsNot Nothing Then
                Dim shown = m_Storage.Resources.AllItems().Where(Function(r) r.Visible).ToList()
                If shown.Count > 0 Then Return shown
            End If
            Return New List(Of Resource) From {Nothing}
        End Function

        Private Shared Function SameResource(a As Resource, b As Resource) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            Return AppointmentResourceIdCollection.SameId(a.Id, b.Id)
        End Function

        ''' <summary>Whether the appointment has no resource: it then shows in every resource's column.</summary>
        Private Shared Function HasNoResource(a As Appointment) As Boolean
            Return Not a.ResourceIds.Any(Function(i) i IsNot Nothing AndAlso Not TypeOf i Is Native.EmptyResource)
        End Function

        ''' <summary>The appointments that touch the day and belong to the column's resource (or to none).</summary>
        Private Function AppointmentsOf(day As Date, r As Resource, shown As List(Of Appointment)) As List(Of Appointment)
            Dim d1 = day.AddDays(1)
            Return shown.Where(Function(a) a.Start < d1 AndAlso (a.End > day OrElse (a.End <= a.Start AndAlso a.Start >= day)) AndAlso
                                   (r Is Nothing OrElse a.ResourceIds.HasId(r.Id) OrElse HasNoResource(a))).OrderBy(Function(a) a.Start).ThenByDescending(Function(a) a.End).ToList()
        End Function

        ''' <summary>The appointments of the storage in the visible interval (and of a shown resource or none, when grouped).</summary>
        Private Function ShownAppointments() As List(Of Appointment)
            If m_Storage Is Nothing Then Return New List(Of Appointment)
            Dim vis = VisibleInterval()
            Dim list = m_Storage.Appointments.Where(Function(a) a.Start < vis.End AndAlso (a.End > vis.Start OrElse a.Start >= vis.Start)).ToList()
            Dim res = GroupResources()
            If res(0) IsNot Nothing Then list = list.Where(Function(a) HasNoResource(a) OrElse res.Any(Function(r) a.ResourceIds.HasId(r.Id))).ToList()
            Return list
        End Function

        Private Shared Function IsLong(a As Appointment) As Boolean
            Return a.AllDay OrElse a.Duration.TotalDays >= 1
        End Function

        Private Sub AddAppointmentInfo(apt As Appointment, r As Resource, bounds As Rectangle)
            Dim vi As New AppointmentViewInfo(apt, r, bounds)
            vi.Appearance.BackColor = If(r IsNot Nothing AndAlso Not r.Color.IsEmpty, r.Color, Color.White)
            vi.Appearance.Font = Font
            vi.Selected = SelectedAppointments.Contains(apt)
            RaiseEvent AppointmentViewInfoCustomizing(Me, New AppointmentViewInfoCustomizingEventArgs(vi))
            Dim te As New AppointmentDisplayTextEventArgs(vi)
            RaiseEvent InitAppointmentDisplayText(Me, te)
            vi.DisplayText = If(te.Text, "")
            vi.Description = If(te.Description, "")
            m_Apts.Add(vi)
        End Sub

        ''' <summary>Works out where every header, cell and appointment box goes.</summary>
        Private Sub CalcLayout()
            m_Cells.Clear()
            m_Apts.Clear()
            m_Headers.Clear()
            m_RulerLabels.Clear()
            m_IsMonth = Not IsDayLayout
            Dim area = ClientRectangle
            If m_VScroll.Visible Then area.Width -= m_VScroll.Width
            If area.Width < 20 OrElse area.Height < 20 Then Return
            If m_IsMonth Then CalcMonth(area) Else CalcDays(area)
        End Sub

        Private Sub CalcDays(area As Rectangle)
            Dim days = VisibleDays()
            Dim res = GroupResources()
            Dim shown = ShownAppointments()
            Dim nCols = days.Count * res.Count
            Dim colW = (area.Width - RulerWidth) / nCols
            Dim colX = Function(k As Integer) area.Left + RulerWidth + CInt(k * colW)
            Dim y = area.Top
            If res(0) IsNot Nothing Then
                For ri = 0 To res.Count - 1
                    m_Headers.Add(Tuple.Create(Rectangle.FromLTRB(colX(ri * days.Count), y, colX((ri + 1) * days.Count), y + HeaderHeight), res(ri).Caption, res(ri).Color))
                Next
                y += HeaderHeight
            End If
            For k = 0 To nCols - 1
                m_Headers.Add(Tuple.Create(Rectangle.FromLTRB(colX(k), y, colX(k + 1), y + HeaderHeight), days(k Mod days.Count).ToString("ddd d MMM"), Color.Empty))
            Next
            y += HeaderHeight
            ' The all-day area: all-day and day-long appointments, one line each.
            Dim longOnes = Enumerable.Range(0, nCols).Select(Function(k) AppointmentsOf(days(k Mod days.Count), res(k \ days.Count), shown).Where(AddressOf IsLong).ToList()).ToList()
            Dim allDayRows = Math.Max(1, longOnes.Max(Function(l) l.Count))
            For k = 0 To nCols - 1
                For i = 0 To longOnes(k).Count - 1
                    AddAppointmentInfo(longOnes(k)(i), res(k \ days.Count), New Rectangle(colX(k) + 1, y + 1 + i * AptLineHeight, colX(k + 1) - colX(k) - 3, AptLineHeight - 2))
                Next
            Next
            m_Headers.Add(Tuple.Create(New Rectangle(area.Left, area.Top, RulerWidth, y - area.Top + allDayRows * AptLineHeight + 2), "", Color.Empty))
            y += allDayRows * AptLineHeight + 2
            ' The time rows.
            Dim dv = ActiveDayView
            Dim slot = dv.SlotMinutes
            Dim slotsPerDay = 1440 \ slot
            Dim rows = Math.Max(1, (area.Bottom - y + RowHeight - 1) \ RowHeight)
            Dim topSlot = Math.Max(0, Math.Min(slotsPerDay - Math.Min(rows, slotsPerDay), CInt(dv.TopRowTime.TotalMinutes) \ slot))
            m_VScroll.Maximum = slotsPerDay - 1
            m_VScroll.LargeChange = Math.Max(1, Math.Min(rows - 1, slotsPerDay))
            m_VScroll.Value = Math.Min(topSlot, m_VScroll.Maximum)
            For i = 0 To rows - 1
                Dim s = topSlot + i
                If s >= slotsPerDay Then Exit For
                Dim t = TimeSpan.FromMinutes(s * slot)
                m_RulerLabels.Add(Tuple.Create(New Rectangle(area.Left, y + i * RowHeight, RulerWidth - 4, RowHeight), If(t.Minutes = 0 OrElse slot >= 60, Date.Today.Add(t).ToString("HH:mm"), Date.Today.Add(t).ToString(":mm"))))
                For k = 0 To nCols - 1
                    Dim d0 = days(k Mod days.Count).Add(t)
                    Dim cell As New TimeCell(New TimeInterval(d0, d0.AddMinutes(slot)), res(k \ days.Count), New Rectangle(colX(k), y + i * RowHeight, colX(k + 1) - colX(k), RowHeight))
                    cell.Selected = SelectedAppointments.Count = 0 AndAlso SameResource(cell.ColumnResource, m_SelResource) AndAlso cell.Interval.Start >= m_Selection.Start AndAlso cell.Interval.End <= m_Selection.End
                    cell.Appearance.Font = Font
                    m_Cells.Add(cell)
                Next
            Next
            ' The timed appointments, side by side where they overlap.
            For k = 0 To nCols - 1
                Dim day = days(k Mod days.Count)
                Dim timed = AppointmentsOf(day, res(k \ days.Count), shown).Where(Function(a) Not IsLong(a)).ToList()
                Dim laneEnds As New List(Of Date)
                Dim lanes As New List(Of Integer)
                For Each a In timed
                    Dim lane = laneEnds.FindIndex(Function(e) e <= a.Start)
                    If lane < 0 Then laneEnds.Add(a.End) : lane = laneEnds.Count - 1 Else laneEnds(lane) = a.End
                    lanes.Add(lane)
                Next
                Dim laneW = (colX(k + 1) - colX(k) - 8) / Math.Max(1, laneEnds.Count)
                For j = 0 To timed.Count - 1
                    Dim a = timed(j)
                    Dim m1 = Math.Max(0, (a.Start - day).TotalMinutes), m2 = Math.Min(1440, (a.End - day).TotalMinutes)
                    Dim y1 = y + CInt((m1 / slot - topSlot) * RowHeight), y2 = y + CInt((m2 / slot - topSlot) * RowHeight)
                    y2 = Math.Max(y2, y1 + RowHeight \ 2)
                    If y2 <= y OrElse y1 >= area.Bottom Then Continue For
                    y1 = Math.Max(y1, y)
                    AddAppointmentInfo(a, res(k \ days.Count), New Rectangle(colX(k) + 2 + CInt(lanes(j) * laneW), y1 + 1, Math.Max(4, CInt(laneW) - 2), y2 - y1 - 2))
                Next
            Next
        End Sub

        Private Sub CalcMonth(area As Rectangle)
            Dim days = VisibleDays()
            Dim shown = ShownAppointments()
            Dim colW = area.Width / 7
            Dim rowH = (area.Height - HeaderHeight) \ MonthWeeks
            For d = 0 To 6
                m_Headers.Add(Tuple.Create(New Rectangle(area.Left + CInt(d * colW), area.Top, CInt(colW), HeaderHeight), days(d).ToString("dddd"), Color.Empty))
            Next
            For i = 0 To days.Count - 1
                Dim day = days(i)
                Dim r As New Rectangle(area.Left + CInt((i Mod 7) * colW), area.Top + HeaderHeight + (i \ 7) * rowH, CInt((i Mod 7 + 1) * colW) - CInt((i Mod 7) * colW), rowH)
                Dim cell As New TimeCell(New TimeInterval(day, day.AddDays(1)), Nothing, r)
                cell.Selected = SelectedAppointments.Count = 0 AndAlso cell.Interval.Start >= m_Selection.Start AndAlso cell.Interval.End <= m_Selection.End
                cell.Appearance.Font = Font
                m_Cells.Add(cell)
                Dim list = AppointmentsOf(day, Nothing, shown)
                For j = 0 To list.Count - 1
                    Dim top = r.Top + HeaderHeight - 2 + j * AptLineHeight
                    If top + AptLineHeight > r.Bottom Then Exit For
                    AddAppointmentInfo(list(j), Nothing, New Rectangle(r.Left + 2, top, r.Width - 5, AptLineHeight - 2))
                Next
            Next
        End Sub
#End Region

#Region "Painting"
        Private Function IsWorkTime(cell As TimeCell) As Boolean
            Dim wt = ActiveDayView.WorkTime
            Dim s = cell.Interval.Start.TimeOfDay
            Dim e = If(cell.Interval.End.Date > cell.Interval.Start.Date, TimeSpan.FromDays(1), cell.Interval.End.TimeOfDay)
            Return WorkDays.IsWorkDay(cell.Interval.Start) AndAlso s >= wt.Start AndAlso e <= wt.End
        End Function

        Private Shared Function Blend(c As Color, amount As Double) As Color
            Return Color.FromArgb(CInt(255 - (255 - c.R) * amount), CInt(255 - (255 - c.G) * amount), CInt(255 - (255 - c.B) * amount))
        End Function

        ''' <summary>Draws a cell as the scheduler does: work time light, the rest darker, the selection highlighted.</summary>
        Private Sub DrawCellDefault(g As Graphics, cell As TimeCell)
            Dim back As Color
            If cell.Selected Then
                back = SystemColors.Highlight
            ElseIf m_IsMonth Then
                back = If(cell.Interval.Start.Month = m_Start.Month, Color.White, Color.FromArgb(240, 240, 240))
            Else
                Dim baseColor = If(cell.ColumnResource IsNot Nothing AndAlso Not cell.ColumnResource.Color.IsEmpty, cell.ColumnResource.Color, Color.FromArgb(255, 244, 188))
                back = If(IsWorkTime(cell), Blend(baseColor, 0.3), baseColor)
            End If
            Using b As New SolidBrush(back)
                g.FillRectangle(b, cell.Bounds)
            End Using
            Dim onHour = cell.Interval.Start.Minute = 0
            Using p As New Pen(If(onHour OrElse m_IsMonth, Color.Silver, Color.Gainsboro))
                g.DrawLine(p, cell.Bounds.Left, cell.Bounds.Bottom - 1, cell.Bounds.Right, cell.Bounds.Bottom - 1)
                g.DrawLine(p, cell.Bounds.Right - 1, cell.Bounds.Top, cell.Bounds.Right - 1, cell.Bounds.Bottom)
            End Using
            If m_IsMonth Then
                TextRenderer.DrawText(g, cell.Interval.Start.ToString(If(cell.Interval.Start.Day = 1, "d MMM", "%d")), Font, New Rectangle(cell.Bounds.Left + 2, cell.Bounds.Top + 1, cell.Bounds.Width - 4, HeaderHeight - 4),
                                      If(cell.Selected, SystemColors.HighlightText, If(cell.Interval.Start = Date.Today, Color.Red, ForeColor)), TextFormatFlags.Right)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            CalcLayout()
            For Each h In m_Headers
                Using b As New SolidBrush(If(h.Item3.IsEmpty, SystemColors.Control, Blend(h.Item3, 0.6)))
                    g.FillRectangle(b, h.Item1)
                End Using
                ControlPaint.DrawBorder(g, h.Item1, SystemColors.ControlDark, ButtonBorderStyle.Solid)
                TextRenderer.DrawText(g, h.Item2, Font, h.Item1, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
            For Each l In m_RulerLabels
                TextRenderer.DrawText(g, l.Item2, Font, l.Item1, ForeColor, TextFormatFlags.Right Or TextFormatFlags.Top)
                g.DrawLine(SystemPens.ControlDark, l.Item1.Left + 4, l.Item1.Top, l.Item1.Right + 4, l.Item1.Top)
            Next
            For Each c In m_Cells
                Dim cell = c
                ' Month cells are drawn here without raising CustomDrawTimeCell, whereas
                ' DevExpress raises that event for month-view cells as well.
                If m_IsMonth Then
                    DrawCellDefault(g, cell)
                Else
                    Dim ce As New CustomDrawObjectEventArgs(cell, cell.Bounds, g, Sub() DrawCellDefault(g, cell))
                    RaiseEvent CustomDrawTimeCell(Me, ce)
                    If Not ce.Handled Then DrawCellDefault(g, cell)
                End If
            Next
            For Each vi In m_Apts
                DrawAppointment(g, vi)
            Next
            If Not m_DragPreview.IsEmpty Then
                Using p As New Pen(Color.Black, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
                    g.DrawRectangle(p, m_DragPreview)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub

        Private Sub DrawAppointment(g As Graphics, vi As AppointmentViewInfo)
            Dim r = vi.Bounds
            Using b As New SolidBrush(If(vi.Appearance.BackColor.IsEmpty, Color.White, vi.Appearance.BackColor))
                g.FillRectangle(b, r)
            End Using
            Dim statusColor = If(vi.Status IsNot Nothing, vi.Status.Color, Color.White)
            Using b As New SolidBrush(statusColor)
                g.FillRectangle(b, r.Left, r.Top, 5, r.Height)
            End Using
            Using p As New Pen(If(vi.Selected, Color.Black, Color.Gray), If(vi.Selected, 2, 1))
                g.DrawRectangle(p, r)
            End Using
            Dim textRect = Rectangle.FromLTRB(r.Left + 7, r.Top + 1, r.Right - 2, r.Bottom - 1)
            Dim text = vi.DisplayText
            If Not m_IsMonth AndAlso Not IsLong(vi.Appointment) Then text = vi.Appointment.Start.ToString("HH:mm") & " " & text
            If vi.Description <> "" AndAlso r.Height >= 2 * AptLineHeight Then text &= Environment.NewLine & vi.Description
            TextRenderer.DrawText(g, text, If(vi.Appearance.Font, Font), textRect, Color.Black, TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
        End Sub
#End Region

#Region "Mouse and keyboard"
        Private Function AppointmentAt(p As Point) As AppointmentViewInfo
            Return m_Apts.LastOrDefault(Function(v) v.Bounds.Contains(p))
        End Function
        Private Function CellAt(p As Point) As TimeCell
            Return m_Cells.FirstOrDefault(Function(c) c.Bounds.Contains(p))
        End Function

        Private Sub OnSelectionChanged()
            Invalidate()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub SelectCell(cell As TimeCell, extend As Boolean)
            If extend AndAlso m_Anchor IsNot Nothing AndAlso SameResource(m_Anchor.ColumnResource, cell.ColumnResource) Then
                m_Selection = New TimeInterval(If(cell.Interval.Start < m_Anchor.Interval.Start, cell.Interval.Start, m_Anchor.Interval.Start),
                                               If(cell.Interval.End > m_Anchor.Interval.End, cell.Interval.End, m_Anchor.Interval.End))
            Else
                m_Anchor = cell
                m_Selection = cell.Interval
                m_SelResource = cell.ColumnResource
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            CalcLayout()
            HideTip()
            Dim vi = AppointmentAt(e.Location)
            m_DownCell = CellAt(e.Location)
            If vi IsNot Nothing Then
                If e.Button = MouseButtons.Left AndAlso (ModifierKeys And Keys.Control) <> 0 Then
                    If SelectedAppointments.Contains(vi.Appointment) Then SelectedAppointments.Remove(vi.Appointment) Else SelectedAppointments.Add(vi.Appointment)
                ElseIf Not SelectedAppointments.Contains(vi.Appointment) Then
                    SelectedAppointments.Clear()
                    SelectedAppointments.Add(vi.Appointment)
                End If
                If e.Button = MouseButtons.Left Then
                    m_DragInfo = vi
                    m_DragResize = Not m_IsMonth AndAlso Not IsLong(vi.Appointment) AndAlso e.Y >= vi.Bounds.Bottom - 4
                    m_DragPoint = e.Location
                End If
                OnSelectionChanged()
            ElseIf m_DownCell IsNot Nothing Then
                Dim keep = e.Button = MouseButtons.Right AndAlso SelectedAppointments.Count = 0 AndAlso SameResource(m_DownCell.ColumnResource, m_SelResource) AndAlso
                           m_DownCell.Interval.Start >= m_Selection.Start AndAlso m_DownCell.Interval.End <= m_Selection.End
                If Not keep Then
                    SelectedAppointments.Clear()
                    SelectCell(m_DownCell, (ModifierKeys And Keys.Shift) <> 0)
                End If
                m_Selecting = e.Button = MouseButtons.Left
                OnSelectionChanged()
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If m_Selecting AndAlso e.Button = MouseButtons.Left Then
                Dim c = CellAt(e.Location)
                If c IsNot Nothing AndAlso m_Anchor IsNot Nothing AndAlso SameResource(c.ColumnResource, m_Anchor.ColumnResource) Then
                    Dim before = m_Selection
                    SelectCell(c, True)
                    If before.Start <> m_Selection.Start OrElse before.End <> m_Selection.End Then OnSelectionChanged()
                End If
            ElseIf m_DragInfo IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
                If Not Dragging AndAlso Math.Abs(e.X - m_DragPoint.X) + Math.Abs(e.Y - m_DragPoint.Y) < 5 Then Return
                Dragging = True
                CalcDragTarget(e.Location)
                Invalidate()
            ElseIf e.Button = MouseButtons.None Then
                ShowTip(e.Location)
            End If
        End Sub

        ''' <summary>Where the dragged appointment would go: moved by the cells the mouse passed, or its end on the cell under the mouse.</summary>
        Private Sub CalcDragTarget(p As Point)
            Dim c = CellAt(p)
            If c Is Nothing OrElse m_DownCell Is Nothing Then Return
            Dim apt = m_DragInfo.Appointment
            If m_DragResize Then
                m_DragTarget = New TimeInterval(apt.Start, If(c.Interval.End > apt.Start, c.Interval.End, apt.Start.AddMinutes(ActiveDayView.SlotMinutes)))
            Else
                Dim delta = c.Interval.Start - m_DownCell.Interval.Start
                m_DragTarget = New TimeInterval(apt.Start + delta, apt.End + delta)
            End If
            m_DragToResource = c.ColumnResource
            Dim covered = m_Cells.Where(Function(x) SameResource(x.ColumnResource, c.ColumnResource) AndAlso x.Interval.Start < m_DragTarget.End AndAlso x.Interval.End > m_DragTarget.Start).ToList()
            m_DragPreview = If(covered.Count = 0, c.Bounds, covered.Select(Function(x) x.Bounds).Aggregate(Function(a, b) Rectangle.Union(a, b)))
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Dragging AndAlso m_DragTarget IsNot Nothing Then ApplyDrag()
            m_Selecting = False
            m_DragInfo = Nothing
            m_DragTarget = Nothing
            m_DragPreview = Rectangle.Empty
            Dragging = False
            Invalidate()
            If e.Button = MouseButtons.Right Then ShowPopupMenu()
        End Sub

        ''' <summary>Moves or resizes the dragged appointment (and moves it to the target resource) as one change.</summary>
        Private Sub ApplyDrag()
            Dim apt = m_DragInfo.Appointment
            Dim fromRes = m_DownCell.ColumnResource
            apt.BeginEdit()
            Try
                apt.Start = m_DragTarget.Start
                apt.End = m_DragTarget.End
                If fromRes IsNot Nothing AndAlso m_DragToResource IsNot Nothing AndAlso Not SameResource(fromRes, m_DragToResource) Then
                    apt.ResourceIds.BeginUpdate()
                    For i = apt.ResourceIds.Count - 1 To 0 Step -1
                        If AppointmentResourceIdCollection.SameId(apt.ResourceIds(i), fromRes.Id) Then apt.ResourceIds.RemoveAt(i)
                    Next
                    If Not apt.ResourceIds.HasId(m_DragToResource.Id) Then apt.ResourceIds.Add(m_DragToResource.Id)
                    apt.ResourceIds.EndUpdate()
                End If
            Finally
                apt.EndEdit()
            End Try
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim vi = AppointmentAt(e.Location)
            If vi IsNot Nothing Then
                ShowEditForm(vi.Appointment)
            ElseIf CellAt(e.Location) IsNot Nothing Then
                Call New Commands.NewAppointmentCommand(Me).Execute()
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim stepBy = If(e.Delta > 0, -1, 1)
            If m_IsMonth Then
                Start = m_Start.AddDays(7 * stepBy)
            Else
                Dim dv = ActiveDayView
                dv.TopRowTime = TimeSpan.FromMinutes(Math.Max(0, Math.Min(1440 - dv.SlotMinutes, dv.TopRowTime.TotalMinutes + 3 * stepBy * dv.SlotMinutes)))
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            HideTip()
        End Sub

        Private Sub VScroll_Scroll(sender As Object, e As ScrollEventArgs)
            ActiveDayView.TopRowTime = TimeSpan.FromMinutes(e.NewValue * ActiveDayView.SlotMinutes)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter OrElse keyData = Keys.Delete Then Return True
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter Then
                If SelectedAppointments.Count = 1 Then
                    ShowEditForm(SelectedAppointments(0))
                ElseIf SelectedAppointments.Count = 0 Then
                    Call New Commands.NewAppointmentCommand(Me).Execute()
                End If
                e.Handled = True
            ElseIf e.KeyCode = Keys.Delete AndAlso SelectedAppointments.Count > 0 Then
                Call New Commands.DeleteAppointmentsQueryCommand(Me).Execute()
                e.Handled = True
            End If
        End Sub

        ''' <summary>Raises PreparePopupMenu and shows what the handler left in the menu.</summary>
        Private Sub ShowPopupMenu()
            ' The menu starts empty in this stub, so a right click shows nothing unless a handler
            ' adds items; DevExpress fills the menu with its default commands before raising
            ' PreparePopupMenu, and handlers change or remove them.
            Dim menu As New SchedulerPopupMenu
            RaiseEvent PreparePopupMenu(Me, New PreparePopupMenuEventArgs(menu))
            If menu.Items.Count > 0 Then menu.Show(MousePosition) Else menu.Dispose()
        End Sub

        Private Sub ShowTip(p As Point)
            If ToolTipController Is Nothing OrElse OptionsView.ToolTipVisibility = ToolTipVisibility.Never Then Return
            Dim vi = AppointmentAt(p)
            If vi Is Nothing Then
                HideTip()
            ElseIf vi.Appointment IsNot m_TipApt Then
                m_TipApt = vi.Appointment
                ToolTipController.ShowHint(vi, Me, New Point(p.X + 12, p.Y + 18))
            End If
        End Sub
        Private Sub HideTip()
            If m_TipApt Is Nothing Then Return
            m_TipApt = Nothing
            If ToolTipController IsNot Nothing Then ToolTipController.HideHint(Me)
        End Sub

        ''' <summary>Raises EditAppointmentFormShowing; an edit the form began and did not apply is dropped.</summary>
        Friend Sub ShowEditForm(apt As Appointment)
            HideTip()
            ModalFormOpened = True
            Try
                ' When no handler sets Handled, this stub shows no form at all, unlike DevExpress,
                ' which then opens its own appointment edit form.
                RaiseEvent EditAppointmentFormShowing(Me, New AppointmentFormEventArgs(apt))
            Finally
                ModalFormOpened = False
                If apt.EditLevel > 0 Then apt.CancelEdit()
                Invalidate()
            End Try
        End Sub
#End Region

#Region "Layout saving and printing"
        ''' <summary>Saves the view, grouping and zoom as XML (the stream stays open).</summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            Dim x As New XElement("SchedulerLayout", New XAttribute("ActiveViewType", m_ViewType.ToString()), New XAttribute("GroupType", m_GroupType.ToString()),
                                  New XAttribute("DaySlot", Views.DayView.SlotMinutes), New XAttribute("WorkWeekSlot", Views.WorkWeekView.SlotMinutes))
            Using w As New IO.StreamWriter(stream, New Text.UTF8Encoding(False), 1024, True)
                w.Write(x.ToString())
            End Using
        End Sub
        ''' <summary>Takes back what SaveLayoutToStream saved; what it lacks stays as it is.</summary>
        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim x = XElement.Load(stream)
            Dim v As SchedulerViewType, gt As SchedulerGroupType, n As Integer
            If [Enum].TryParse(CStr(x.Attribute("GroupType")), gt) Then GroupType = gt
            If Integer.TryParse(CStr(x.Attribute("DaySlot")), n) AndAlso n > 0 Then Views.DayView.SlotMinutes = n
            If Integer.TryParse(CStr(x.Attribute("WorkWeekSlot")), n) AndAlso n > 0 Then Views.WorkWeekView.SlotMinutes = n
            If [Enum].TryParse(CStr(x.Attribute("ActiveViewType")), v) Then ActiveViewType = v
        End Sub

        ''' <summary>
        ''' What is printed: the appointments of the visible interval (in the day view, those inside
        ''' the daily print style's time) with their start, end, display text and resources.
        ''' </summary>
        Public Function GetPrintTable() As DataTable Implements DevExpress.XtraPrinting.IPrintable.GetPrintTable
            Dim t As New DataTable("Appointments")
            For Each c In {"Start", "End", "Subject", "Resource"}
                t.Columns.Add(c, GetType(String))
            Next
            Dim daily = TryCast(PrintStyles(SchedulerPrintStyleKind.Daily), DailyPrintStyle)
            Dim names = If(m_Storage Is Nothing, New List(Of Resource), m_Storage.Resources.AllItems())
            For Each a In ShownAppointments().OrderBy(Function(x) x.Start)
                If m_ViewType = SchedulerViewType.Day AndAlso daily IsNot Nothing AndAlso daily.PrintTime IsNot Nothing AndAlso Not a.AllDay AndAlso
                   (a.End <= m_Start + daily.PrintTime.Start OrElse a.Start >= m_Start + daily.PrintTime.End) Then Continue For
                Dim vi As New AppointmentViewInfo(a, Nothing, Rectangle.Empty)
                Dim te As New AppointmentDisplayTextEventArgs(vi)
                RaiseEvent InitAppointmentDisplayText(Me, te)
                Dim res = String.Join(", ", names.Where(Function(r) a.ResourceIds.HasId(r.Id)).Select(Function(r) r.Caption))
                t.Rows.Add(a.Start.ToString(If(a.AllDay, "d", "g")), a.End.ToString(If(a.AllDay, "d", "g")), te.Text, res)
            Next
            Return t
        End Function
#End Region

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            m_VScroll.Visible = IsDayLayout
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Drawing

    ''' <summary>Drawing helpers handed to custom-draw handlers.</summary>
    Public Class SchedulerGraphicsCache
        Public Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public Sub DrawString(s As String, font As Font, brush As Brush, bounds As Rectangle, format As StringFormat)
            Graphics.DrawString(s, font, brush, bounds, format)
        End Sub
    End Class

    ''' <summary>A time cell of a day view (or a day of the month view).</summary>
    Public Class TimeCell
        Friend Sub New(interval As TimeInterval, resource As Resource, bounds As Rectangle)
            Me.Interval = interval
            Me.Resource = If(resource, New Resource(Native.EmptyResource.Id, ""))
            Me.Bounds = bounds
            ColumnResource = resource
        End Sub
        ''' <summary>The column's resource; Nothing when not grouped.</summary>
        Friend ReadOnly ColumnResource As Resource
        Public ReadOnly Property Interval As TimeInterval
        ''' <summary>The column's resource (an empty resource when not grouped).</summary>
        Public ReadOnly Property Resource As Resource
        Public ReadOnly Property Bounds As Rectangle
        Public Property Selected As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    ''' <summary>An appointment's box as it is drawn.</summary>
    Public Class AppointmentViewInfo
        Friend Sub New(apt As Appointment, resource As Resource, bounds As Rectangle)
            Appointment = apt
            Me.Resource = resource
            Me.Bounds = bounds
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property Resource As Resource
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Status As AppointmentStatus
        Public Property Selected As Boolean
        Public Property DisplayText As String = ""
        Public Property Description As String = ""
    End Class

End Namespace
