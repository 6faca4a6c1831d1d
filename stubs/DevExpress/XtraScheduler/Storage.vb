' Stand-in for the vendor's DevExpress.XtraScheduler storage (the library can't be had here): the
' appointments and resources of the appointment book, bound both ways to their DataTables through
' the mappings, raising the insert, change and delete events the program writes to the database on.
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>Days of the week as flags (the numbers AppConfig.nini.xml stores).</summary>
    <Flags>
    Public Enum WeekDays
        ''' <summary>
        ''' The DevExpress WeekDays enum also has combined members (WorkDays, WeekendDays and
        ''' EveryDay), but this stub has only the seven single days. Code using it must build
        ''' combinations with Or, as the WorkDaysCollection constructor does.
        ''' </summary>
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
    End Enum

    Public Enum SchedulerViewType
        Day = 0
        Week
        Month
        WorkWeek
        Timeline
    End Enum

    Public Enum SchedulerGroupType
        None = 0
        [Date]
        Resource
    End Enum

    Public Enum RecurrentAppointmentAction
        Ask = 0
        Occurrence
        Series
        Cancel
    End Enum

    Public Enum UsedAppointmentType
        All = 0
        None
    End Enum

    Public Enum ToolTipVisibility
        Standard = 0
        Always
        Never
    End Enum

    Public Enum ColorSavingType
        OleColor = 0
        ArgbColor
    End Enum

    ''' <summary>A span of time; End is exclusive.</summary>
    Public Class TimeInterval
        Public Sub New(start As Date, [end] As Date)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public Property Start As Date
        Public Property [End] As Date
        Public ReadOnly Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
        End Property
    End Class

    ''' <summary>A span of the day, e.g. the work time.</summary>
    Public Class TimeOfDayInterval
        Public Sub New()
            Me.New(TimeSpan.Zero, TimeSpan.FromDays(1))
        End Sub
        Public Sub New(start As TimeSpan, [end] As TimeSpan)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public Property Start As TimeSpan
        Public Property [End] As TimeSpan
    End Class

    ''' <summary>The work days of the week; Add takes one day or several as flags.</summary>
    Public Class WorkDaysCollection
        Inherits System.Collections.ObjectModel.Collection(Of WeekDays)
        Private updateLevel As Integer
        Friend Event Changed As EventHandler

        Public Sub New()
            Add(WeekDays.Monday Or WeekDays.Tuesday Or WeekDays.Wednesday Or WeekDays.Thursday Or WeekDays.Friday)
        End Sub
        Public Sub BeginUpdate()
            updateLevel += 1
        End Sub
        Public Sub EndUpdate()
            If updateLevel > 0 Then updateLevel -= 1
            If updateLevel = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ''' <summary>Whether the date's weekday is one of the work days.</summary>
        Public Function IsWorkDay(d As Date) As Boolean
            Dim flag = CType(1 << CInt(d.DayOfWeek), WeekDays)
            Return Me.Any(Function(w) (w And flag) <> 0)
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As WeekDays)
            MyBase.InsertItem(index, item)
            If updateLevel = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If updateLevel = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The status strip of an appointment box.</summary>
    Public Class AppointmentStatus
        Public Property Color As Color = Color.White
    End Class

    ''' <summary>The custom fields of an appointment or resource, by name.</summary>
    Public Class CustomFieldCollection
        Private ReadOnly owner As PersistentObject
        Friend Sub New(owner As PersistentObject)
            Me.owner = owner
        End Sub
        ''' <summary>The field's value; Nothing for a field never set.</summary>
        Default Public Property Item(name As String) As Object
            Get
                Dim v As Object = Nothing
                owner.Values.TryGetValue(name, v)
                Return v
            End Get
            Set(value As Object)
                Dim old As Object = Nothing
                If owner.Values.TryGetValue(name, old) AndAlso Object.Equals(old, value) Then Return
                owner.Values(name) = value
                owner.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>What appointments and resources share: custom fields and the row they come from.</summary>
    Public MustInherit Class PersistentObject
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Row As DataRow
        Protected Sub New()
            CustomFields = New CustomFieldCollection(Me)
        End Sub
        Public ReadOnly Property CustomFields As CustomFieldCollection
        Friend MustOverride Sub OnChanged()
    End Class

    ''' <summary>The resource ids of an appointment; a change is one change of the appointment.</summary>
    Public Class AppointmentResourceIdCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Private ReadOnly owner As Appointment
        Private updateLevel As Integer
        Private changed As Boolean
        Public Sub New()
        End Sub
        Friend Sub New(owner As Appointment)
            Me.owner = owner
        End Sub
        Public Sub BeginUpdate()
            updateLevel += 1
        End Sub
        Public Sub EndUpdate()
            If updateLevel > 0 Then updateLevel -= 1
            If updateLevel = 0 AndAlso changed Then
                changed = False
                If owner IsNot Nothing Then owner.OnChanged()
            End If
        End Sub
        ''' <summary>Whether the id is in the list (ids compare by value).</summary>
        Public Function HasId(id As Object) As Boolean
            Return Me.Any(Function(x) SameId(x, id))
        End Function
        Friend Shared Function SameId(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            Return a.Equals(b) OrElse a.ToString() = b.ToString()
        End Function
        Friend Sub SetSilently(ids As IEnumerable(Of Object))
            Dim l = ids.ToList()
            MyBase.ClearItems()
            For Each id In l
                MyBase.InsertItem(Count, id)
            Next
        End Sub
        Private Sub Touch()
            If updateLevel > 0 Then changed = True Else If owner IsNot Nothing Then owner.OnChanged()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            Touch()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Touch()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            Touch()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Touch()
        End Sub
    End Class

    ''' <summary>
    ''' An appointment. Once it is in a storage, each change of it is written to its row at once,
    ''' between AppointmentChanging and AppointmentsChanged; inside BeginEdit/EndEdit the changes
    ''' are written together at EndEdit.
    ''' </summary>
    Public Class Appointment
        Inherits PersistentObject
        Private m_Start As Date
        Private m_End As Date
        Private m_AllDay As Boolean
        Private m_Subject As String = ""
        Private m_Changed As Boolean
        Friend Storage As AppointmentStorage
        Friend EditLevel As Integer

        Public Sub New()
            ResourceIds = New AppointmentResourceIdCollection(Me)
        End Sub
        Public Sub New(start As Date, [end] As Date)
            Me.New()
            m_Start = start
            m_End = [end]
        End Sub

        Public ReadOnly Property ResourceIds As AppointmentResourceIdCollection
        Public Property Start As Date
            Get
                Return m_Start
            End Get
            Set(value As Date)
                ' In this stub, setting Start leaves End where it is, so the appointment's
                ' Duration grows or shrinks. In DevExpress, setting Start moves End along with it
                ' so that the Duration is kept.
                If m_Start = value Then Return
                m_Start = value
                OnChanged()
            End Set
        End Property
        Public Property [End] As Date
            Get
                Return m_End
            End Get
            Set(value As Date)
                If m_End = value Then Return
                m_End = value
                OnChanged()
            End Set
        End Property
        Public Property AllDay As Boolean
            Get
                Return m_AllDay
            End Get
            Set(value As Boolean)
                If m_AllDay = value Then Return
                m_AllDay = value
                OnChanged()
            End Set
        End Property
        Public Property Subject As String
            Get
                Return m_Subject
            End Get
            Set(value As String)
                value = If(value, "")
                If m_Subject = value Then Return
                m_Subject = value
                OnChanged()
            End Set
        End Property
        Public ReadOnly Property Duration As TimeSpan
            Get
                Return m_End - m_Start
            End Get
        End Property
        ''' <summary>The first resource id, or the empty resource's.</summary>
        Public ReadOnly Property ResourceId As Object
            Get
                Return If(ResourceIds.Count > 0, ResourceIds(0), Native.EmptyResource.Id)
            End Get
        End Property
        ''' <summary>Recurrence is not used by the program: always False.</summary>
        Public ReadOnly Property IsRecurring As Boolean
            Get
                ' This is fixed at False because the stub has no recurrence information, so no
                ' appointment here is ever a series or an occurrence. DevExpress returns True for
                ' an appointment that has a recurrence pattern.
                Return False
            End Get
        End Property

        ''' <summary>Sets the values without raising anything (from the row).</summary>
        Friend Sub Load(start As Date, [end] As Date, allDay As Boolean, subject As String)
            m_Start = start
            m_End = [end]
            m_AllDay = allDay
            m_Subject = If(subject, "")
        End Sub

        Friend Overrides Sub OnChanged()
            If Storage Is Nothing Then Return
            If EditLevel > 0 OrElse Storage.Committing Then
                m_Changed = True
            Else
                Storage.CommitChange(Me)
            End If
        End Sub
        Friend Sub BeginEdit()
            EditLevel += 1
        End Sub
        ''' <summary>Ends an edit; the changes made in it are written as one.</summary>
        Friend Sub EndEdit()
            If EditLevel > 0 Then EditLevel -= 1
            If EditLevel = 0 AndAlso m_Changed AndAlso Storage IsNot Nothing Then Storage.CommitChange(Me)
            If EditLevel = 0 Then m_Changed = False
        End Sub
        ''' <summary>Ends an edit, taking the values back from the row.</summary>
        Friend Sub CancelEdit()
            EditLevel = 0
            m_Changed = False
            If Storage IsNot Nothing Then Storage.LoadFromRow(Me)
        End Sub
        Friend Sub ClearChanged()
            m_Changed = False
        End Sub
    End Class

    ''' <summary>A resource (a provider's column in the book).</summary>
    Public Class Resource
        Inherits PersistentObject
        Friend Storage As ResourceStorage
        Private m_Caption As String = ""

        Public Sub New()
        End Sub
        Public Sub New(id As Object, caption As String)
            Me.Id = id
            m_Caption = If(caption, "")
        End Sub
        Public Property Id As Object
        Public Property Color As Color = Color.Empty
        Public Property Visible As Boolean = True
        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = If(value, "")
                OnChanged()
            End Set
        End Property
        Friend Sub LoadCaption(value As String)
            m_Caption = If(value, "")
        End Sub
        Friend Overrides Sub OnChanged()
            If Storage IsNot Nothing Then Storage.WriteToRow(Me)
        End Sub
    End Class

    Public Class CustomFieldMapping
        Public Sub New(name As String, member As String)
            Me.Name = name
            Me.Member = member
        End Sub
        Public Property Name As String
        Public Property Member As String
    End Class
    Public Class AppointmentCustomFieldMapping
        Inherits CustomFieldMapping
        Public Sub New(name As String, member As String)
            MyBase.New(name, member)
        End Sub
    End Class
    Public Class ResourceCustomFieldMapping
        Inherits CustomFieldMapping
        Public Sub New(name As String, member As String)
            MyBase.New(name, member)
        End Sub
    End Class

    Public Class CustomFieldMappingCollection
        Inherits System.Collections.ObjectModel.Collection(Of CustomFieldMapping)
        Friend Event Changed As EventHandler
        Protected Overrides Sub InsertItem(index As Integer, item As CustomFieldMapping)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The columns of the appointments' table.</summary>
    Public Class AppointmentMappingInfo
        ''' <summary>
        ''' This stub maps only these five columns. The DevExpress mapping info also has columns
        ''' such as Description, Location, Label, Status and the recurrence and reminder info, so
        ''' any other appointment data can be kept here only through custom field mappings.
        ''' </summary>
        Public Property Start As String = ""
        Public Property [End] As String = ""
        Public Property AllDay As String = ""
        Public Property Subject As String = ""
        Public Property ResourceId As String = ""
    End Class

    ''' <summary>The columns of the resources' table.</summary>
    Public Class ResourceMappingInfo
        Public Property Id As String = ""
        Public Property Caption As String = ""
    End Class

    ''' <summary>What appointments and resources share: the bound table, kept up to date lazily.</summary>
    Public MustInherit Class PersistentObjectStorage(Of T As PersistentObject)
        Implements IEnumerable(Of T)
        Private m_DataSource As Object
        Private m_DataMember As String = ""
        Private m_Table As DataTable
        Private m_Dirty As Boolean = True
        Protected Writing As Boolean
        Protected m_Items As New List(Of T)
        Protected ReadOnly Owner As SchedulerStorage

        Friend Sub New(owner As SchedulerStorage)
            Me.Owner = owner
            AddHandler CustomFieldMappings.Changed, Sub() m_Dirty = True
        End Sub

        Public ReadOnly Property CustomFieldMappings As New CustomFieldMappingCollection
        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                m_DataSource = value
                m_Dirty = True
                Owner.OnDataChanged()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return m_DataMember
            End Get
            Set(value As String)
                m_DataMember = If(value, "")
                m_Dirty = True
                Owner.OnDataChanged()
            End Set
        End Property

        ''' <summary>The table DataSource and DataMember name.</summary>
        Friend Function BoundTable() As DataTable
            If TypeOf m_DataSource Is DataSet Then
                Dim ds = CType(m_DataSource, DataSet)
                If m_DataMember <> "" AndAlso ds.Tables.Contains(m_DataMember) Then Return ds.Tables(m_DataMember)
                Return If(ds.Tables.Count > 0 AndAlso m_DataMember = "", ds.Tables(0), Nothing)
            End If
            Return TryCast(m_DataSource, DataTable)
        End Function

        Private Sub Hook(t As DataTable)
            If m_Table IsNot Nothing Then
                RemoveHandler m_Table.RowChanged, AddressOf Table_Changed
                RemoveHandler m_Table.RowDeleted, AddressOf Table_Changed
                RemoveHandler m_Table.TableCleared, AddressOf Table_Changed
            End If
            m_Table = t
            If t Is Nothing Then Return
            AddHandler t.RowChanged, AddressOf Table_Changed
            AddHandler t.RowDeleted, AddressOf Table_Changed
            AddHandler t.TableCleared, AddressOf Table_Changed
        End Sub
        Private Sub Table_Changed(sender As Object, e As EventArgs)
            If Writing Then Return
            m_Dirty = True
            Owner.OnDataChanged()
        End Sub

        ''' <summary>Brings the items up to the table: one item a row, the same object for the same row.</summary>
        Protected Sub EnsureItems()
            Dim t = BoundTable()
            If t IsNot m_Table Then Hook(t) : m_Dirty = True
            If Not m_Dirty OrElse m_Table Is Nothing Then Return
            m_Dirty = False
            Dim old As New Dictionary(Of DataRow, T)
            For Each o In m_Items
                If o.Row IsNot Nothing AndAlso Not old.ContainsKey(o.Row) Then old.Add(o.Row, o)
            Next
            Dim list As New List(Of T)
            For Each row As DataRow In m_Table.Rows
                If row.RowState = DataRowState.Deleted OrElse row.RowState = DataRowState.Detached Then Continue For
                Dim o As T = Nothing
                If old.TryGetValue(row, o) Then old.Remove(row) Else o = CreateItem()
                o.Row = row
                Attach(o, True)
                list.Add(o)
            Next
            For Each o In old.Values
                o.Row = Nothing
                Attach(o, False)
            Next
            m_Items = list
            Owner.OnDataChanged()
        End Sub

        Protected MustOverride Function CreateItem() As T
        ''' <summary>Joins the item to the storage (and loads it from its row) or parts it.</summary>
        Protected MustOverride Sub Attach(o As T, attached As Boolean)

        Protected Function Column(row As DataRow, name As String) As DataColumn
            If row Is Nothing OrElse String.IsNullOrEmpty(name) OrElse Not row.Table.Columns.Contains(name) Then Return Nothing
            Return row.Table.Columns(name)
        End Function
        Protected Function RowValue(row As DataRow, name As String) As Object
            Dim c = Column(row, name)
            If c Is Nothing Then Return Nothing
            Return row(c)
        End Function
        Protected Sub SetRowValue(row As DataRow, name As String, value As Object)
            Dim c = Column(row, name)
            If c Is Nothing OrElse c.ReadOnly Then Return
            If value Is Nothing OrElse IsDBNull(value) Then
                If c.AutoIncrement OrElse Not c.AllowDBNull Then Return
                value = DBNull.Value
            End If
            If Not Object.Equals(row(c), value) Then row(c) = value
        End Sub
        Protected Sub LoadCustomFields(o As PersistentObject, row As DataRow, nullAsNothing As Boolean)
            o.Values.Clear()
            For Each m In CustomFieldMappings
                Dim v = RowValue(row, m.Member)
                If nullAsNothing AndAlso IsDBNull(v) Then v = Nothing
                o.Values(m.Name) = v
            Next
        End Sub
        Protected Sub WriteCustomFields(o As PersistentObject, row As DataRow)
            For Each m In CustomFieldMappings
                Dim v As Object = Nothing
                If o.Values.TryGetValue(m.Name, v) Then SetRowValue(row, m.Member, v)
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                EnsureItems()
                Return m_Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                EnsureItems()
                Return m_Items(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            EnsureItems()
            Return m_Items.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The storage's appointments.</summary>
    Public Class AppointmentStorage
        Inherits PersistentObjectStorage(Of Appointment)
        Friend Committing As Boolean

        Friend Sub New(owner As SchedulerStorage)
            MyBase.New(owner)
        End Sub
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        ''' <summary>Whether an appointment takes several resources (stored as a list of ids).</summary>
        Public Property ResourceSharing As Boolean

        ''' <summary>Whether the appointment is not (yet) in this storage.</summary>
        Public Function IsNewAppointment(apt As Appointment) As Boolean
            Return apt Is Nothing OrElse apt.Storage IsNot Me
        End Function

        ''' <summary>Adds the appointment (AppointmentInserting, a new row, AppointmentsInserted).</summary>
        Public Function Add(apt As Appointment) As Integer
            EnsureItems()
            Dim e As New PersistentObjectCancelEventArgs(apt)
            Owner.RaiseAppointmentInserting(e)
            If e.Cancel Then Return -1
            Dim t = BoundTable()
            If t IsNot Nothing Then
                Dim row = t.NewRow()
                Writing = True
                Try
                    WriteRow(apt, row)
                    t.Rows.Add(row)
                Finally
                    Writing = False
                End Try
                apt.Row = row
            End If
            apt.Storage = Me
            apt.ClearChanged()
            m_Items.Add(apt)
            Owner.RaiseAppointmentsInserted(New PersistentObjectsEventArgs(apt))
            Owner.OnDataChanged()
            Return m_Items.IndexOf(apt)
        End Function

        ''' <summary>Deletes the appointment (AppointmentDeleting, its row deleted, AppointmentsDeleted).</summary>
        Public Sub Remove(apt As Appointment)
            If apt Is Nothing OrElse apt.Storage IsNot Me Then Return
            If apt.EditLevel > 0 Then apt.CancelEdit()
            Dim e As New PersistentObjectCancelEventArgs(apt)
            Owner.RaiseAppointmentDeleting(e)
            If e.Cancel Then Return
            If apt.Row IsNot Nothing AndAlso apt.Row.RowState <> DataRowState.Deleted AndAlso apt.Row.RowState <> DataRowState.Detached Then
                Writing = True
                Try
                    apt.Row.Delete()
                Finally
                    Writing = False
                End Try
            End If
            apt.Row = Nothing
            apt.Storage = Nothing
            m_Items.Remove(apt)
            Owner.RaiseAppointmentsDeleted(New PersistentObjectsEventArgs(apt))
            Owner.OnDataChanged()
        End Sub

        ''' <summary>Writes a change of a stored appointment: AppointmentChanging (which may cancel it), the row, AppointmentsChanged.</summary>
        Friend Sub CommitChange(apt As Appointment)
            Dim e As New PersistentObjectCancelEventArgs(apt)
            Committing = True
            Try
                Owner.RaiseAppointmentChanging(e)
                If e.Cancel Then
                    LoadFromRow(apt)
                ElseIf apt.Row IsNot Nothing Then
                    Writing = True
                    Try
                        WriteRow(apt, apt.Row)
                    Finally
                        Writing = False
                    End Try
                End If
            Finally
                Committing = False
                apt.ClearChanged()
            End Try
            If Not e.Cancel Then Owner.RaiseAppointmentsChanged(New PersistentObjectsEventArgs(apt))
            Owner.OnDataChanged()
        End Sub

        Protected Overrides Function CreateItem() As Appointment
            Return New Appointment
        End Function
        Protected Overrides Sub Attach(apt As Appointment, attached As Boolean)
            apt.Storage = If(attached, Me, Nothing)
            If attached AndAlso apt.EditLevel = 0 Then LoadFromRow(apt)
        End Sub

        ''' <summary>Takes the appointment's values from its row.</summary>
        Friend Sub LoadFromRow(apt As Appointment)
            Dim row = apt.Row
            If row Is Nothing OrElse row.RowState = DataRowState.Deleted OrElse row.RowState = DataRowState.Detached Then Return
            Dim s = RowValue(row, Mappings.Start), en = RowValue(row, Mappings.End)
            Dim ad = RowValue(row, Mappings.AllDay), subj = RowValue(row, Mappings.Subject)
            apt.Load(If(s Is Nothing OrElse IsDBNull(s), Date.MinValue, CDate(s)), If(en Is Nothing OrElse IsDBNull(en), Date.MinValue, CDate(en)),
                     ad IsNot Nothing AndAlso Not IsDBNull(ad) AndAlso CBool(ad), If(subj Is Nothing OrElse IsDBNull(subj), "", subj.ToString()))
            apt.ResourceIds.SetSilently(ParseResourceIds(RowValue(row, Mappings.ResourceId)))
            LoadCustomFields(apt, row, False)
        End Sub

        ''' <summary>The ids a resource column holds: one id, or (with sharing) ids separated by commas.</summary>
        Private Function ParseResourceIds(v As Object) As List(Of Object)
            Dim ids As New List(Of Object)
            If v Is Nothing OrElse IsDBNull(v) Then Return ids
            If Not TypeOf v Is String Then ids.Add(v) : Return ids
            For Each token In CStr(v).Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim tk = token.Trim()
                Dim r = Owner.Resources.FindById(tk)
                If r IsNot Nothing Then
                    ids.Add(r.Id)
                Else
                    Dim n As Integer
                    ids.Add(If(Integer.TryParse(tk, n), CObj(n), tk))
                End If
            Next
            Return ids
        End Function

        Private Sub WriteRow(apt As Appointment, row As DataRow)
            SetRowValue(row, Mappings.Start, apt.Start)
            SetRowValue(row, Mappings.End, apt.End)
            SetRowValue(row, Mappings.AllDay, apt.AllDay)
            SetRowValue(row, Mappings.Subject, apt.Subject)
            Dim ids = apt.ResourceIds.Where(Function(i) i IsNot Nothing AndAlso Not TypeOf i Is Native.EmptyResource).ToList()
            Dim c = Column(row, Mappings.ResourceId)
            If c IsNot Nothing Then
                If ids.Count = 0 Then
                    SetRowValue(row, Mappings.ResourceId, Nothing)
                ElseIf c.DataType Is GetType(String) Then
                    SetRowValue(row, Mappings.ResourceId, String.Join(",", ids.Select(Function(i) i.ToString())))
                Else
                    SetRowValue(row, Mappings.ResourceId, ids(0))
                End If
            End If
            WriteCustomFields(apt, row)
        End Sub
    End Class

    ''' <summary>The resources of the storage, in the order of their table.</summary>
    Public Class ResourceStorage
        Inherits PersistentObjectStorage(Of Resource)

        Friend Sub New(owner As SchedulerStorage)
            MyBase.New(owner)
            Items = New ResourceCollection(Me)
        End Sub
        Public ReadOnly Property Mappings As New ResourceMappingInfo
        ''' <summary>
        ''' This stub stores the setting but never reads it: Resource.Color is neither loaded from
        ''' nor written to the table. The DevExpress storage maps a resource color column and uses
        ''' this setting to choose how the color is saved.
        ''' </summary>
        Public Property ColorSaving As ColorSavingType
        Public ReadOnly Property Items As ResourceCollection

        ''' <summary>The resource with the id, or an empty resource (its Id a Native.EmptyResource).</summary>
        Public Function GetResourceById(id As Object) As Resource
            Return If(FindById(id), New Resource(Native.EmptyResource.Id, ""))
        End Function
        Friend Function FindById(id As Object) As Resource
            EnsureItems()
            Return m_Items.FirstOrDefault(Function(r) AppointmentResourceIdCollection.SameId(r.Id, id))
        End Function

        Protected Overrides Function CreateItem() As Resource
            Return New Resource
        End Function
        Protected Overrides Sub Attach(r As Resource, attached As Boolean)
            r.Storage = If(attached, Me, Nothing)
            If Not attached Then Return
            r.Id = RowValue(r.Row, Mappings.Id)
            Dim c = RowValue(r.Row, Mappings.Caption)
            r.LoadCaption(If(c Is Nothing OrElse IsDBNull(c), "", c.ToString()))
            LoadCustomFields(r, r.Row, True)
        End Sub
        ''' <summary>Writes the resource's caption and custom fields to its row.</summary>
        Friend Sub WriteToRow(r As Resource)
            If r.Row Is Nothing OrElse r.Row.RowState = DataRowState.Deleted Then Return
            Writing = True
            Try
                SetRowValue(r.Row, Mappings.Caption, r.Caption)
                WriteCustomFields(r, r.Row)
            Finally
                Writing = False
            End Try
        End Sub
        Friend Function AllItems() As List(Of Resource)
            EnsureItems()
            Return m_Items.ToList()
        End Function
    End Class

    ''' <summary>The resources as a list (Items(i), Count, For Each).</summary>
    Public Class ResourceCollection
        Implements IEnumerable(Of Resource)
        Private ReadOnly storage As ResourceStorage
        Friend Sub New(storage As ResourceStorage)
            Me.storage = storage
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return storage.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Resource
            Get
                Return storage(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Resource) Implements IEnumerable(Of Resource).GetEnumerator
            Return storage.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(obj As PersistentObject)
            [Object] = obj
        End Sub
        Public ReadOnly Property [Object] As PersistentObject
    End Class

    Public Class PersistentObjectCollection
        Inherits System.Collections.ObjectModel.Collection(Of PersistentObject)
    End Class

    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
        Public Sub New(ParamArray objs As PersistentObject())
            For Each o In objs
                Objects.Add(o)
            Next
        End Sub
        Public ReadOnly Property Objects As New PersistentObjectCollection
    End Class

    Public Class FetchAppointmentsEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The DevExpress arguments also have a ForceReloadAppointments flag that a handler can set
        ''' to make the scheduler reload. This stub has no such flag, so it carries only the
        ''' interval.
        ''' </summary>
        Public Sub New(interval As TimeInterval)
            Me.Interval = interval
        End Sub
        ''' <summary>The interval the scheduler is about to show.</summary>
        Public ReadOnly Property Interval As TimeInterval
    End Class

    ''' <summary>The data of the appointment book: appointments and resources, and their events.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
            Appointments = New AppointmentStorage(Me)
            Resources = New ResourceStorage(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Appointments As AppointmentStorage
        Public ReadOnly Property Resources As ResourceStorage

        Public Event AppointmentInserting(sender As Object, e As PersistentObjectCancelEventArgs)
        Public Event AppointmentChanging(sender As Object, e As PersistentObjectCancelEventArgs)
        Public Event AppointmentDeleting(sender As Object, e As PersistentObjectCancelEventArgs)
        Public Event AppointmentsInserted(sender As Object, e As PersistentObjectsEventArgs)
        Public Event AppointmentsChanged(sender As Object, e As PersistentObjectsEventArgs)
        Public Event AppointmentsDeleted(sender As Object, e As PersistentObjectsEventArgs)
        Public Event FetchAppointments(sender As Object, e As FetchAppointmentsEventArgs)
        ''' <summary>Any change of the data (for the controls that show it).</summary>
        Friend Event DataChanged As EventHandler

        Friend Sub RaiseAppointmentInserting(e As PersistentObjectCancelEventArgs)
            RaiseEvent AppointmentInserting(Me, e)
        End Sub
        Friend Sub RaiseAppointmentChanging(e As PersistentObjectCancelEventArgs)
            RaiseEvent AppointmentChanging(Me, e)
        End Sub
        Friend Sub RaiseAppointmentDeleting(e As PersistentObjectCancelEventArgs)
            RaiseEvent AppointmentDeleting(Me, e)
        End Sub
        Friend Sub RaiseAppointmentsInserted(e As PersistentObjectsEventArgs)
            RaiseEvent AppointmentsInserted(Me, e)
        End Sub
        Friend Sub RaiseAppointmentsChanged(e As PersistentObjectsEventArgs)
            RaiseEvent AppointmentsChanged(Me, e)
        End Sub
        Friend Sub RaiseAppointmentsDeleted(e As PersistentObjectsEventArgs)
            RaiseEvent AppointmentsDeleted(Me, e)
        End Sub
        Friend Sub RaiseFetchAppointments(interval As TimeInterval)
            RaiseEvent FetchAppointments(Me, New FetchAppointmentsEventArgs(interval))
        End Sub
        Friend Sub OnDataChanged()
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Both methods are empty in this stub, so changes made between BeginInit and EndInit take
        ''' effect and raise their events at once. The DevExpress component holds back its updates
        ''' until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Native
    ''' <summary>The id of "no resource".</summary>
    Public Class EmptyResource
        Public Shared ReadOnly Property Id As New EmptyResource
        Public Overrides Function ToString() As String
            Return ""
        End Function
    End Class
End Namespace
