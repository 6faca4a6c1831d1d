' Shows appointments, providers and labels from the database in a DevExpress scheduler, fetching
' them with background queries and writing user edits back through a table adapter.
' LoadSchedulerData starts up to three queries through AsyncDataReciever, and each result reaches
' AsyncDataReciever_onDatasetReturn, which merges it into the bound datasets and counts down
' LoadingData. A navigator range asked for while queries are running is kept in PendingInterval
' and loaded once they finish. Storage insert, change and delete events stamp custom fields, save
' through AppointmentsChanged and refresh open frmAsthenis forms. Each save starts
' tmrCancelAptDataLoad, and query results that arrive while it runs are discarded.
Imports MainWrk
Imports DataWrk
Imports GenLib
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports System.Threading
Imports Btech.Async.AsyncServiceProvider
Imports Btech.Synchronization

''' <summary>
''' The control is the IEpilogiAstheni receiver for this screen: list forms opened from here get it
''' as ICaller, and its EpilegmenosAsthenis value fills in new appointments in
''' SchedulerStorage1_AppointmentInserting.
''' </summary>
Public Class ctlAppointments
    Implements MainWrk.IEpilogiAstheni

    ''' <summary>
    ''' Backing field for EpilegmenosAsthenis. Nothing means no cAsthenis is chosen, and the text
    ''' box then shows the "click here to select" prompt.
    ''' </summary>
    Private m_EpilegmenosAsthenis As cAsthenis
    ''' <summary>
    ''' Chooses which of the three queries LoadSchedulerData starts: providers (Resources),
    ''' appointments, and labels, or a combination of them. All starts all three.
    ''' </summary>
    Public Enum enumSchedulerData
        All
        Appointments
        Resources
        Labels
        AppointmentsAndLabels
    End Enum

    ''' <summary>
    ''' The name-day bar button handler is attached here by AddHandler, not by a Handles clause, so
    ''' it is attached exactly once, when the control is built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler BarButtonEortologio.ItemClick, AddressOf BarButtonEortologio_ItemClick
    End Sub

    ''' <summary>The day's name days in the bar open the name-day calendar on that day.</summary>
    Private Sub BarButtonEortologio_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Opens the name-day form through the main menu first, because PubfrmEortologio can only
        ' be moved to a date after that form exists. The Tag is the date that ShowSelectedEorti
        ' last put on the button.
        PubFrmMain.menuClick(PubFrmMain.BarEortologio.Name)
        If PubfrmEortologio IsNot Nothing AndAlso IsDate(BarButtonEortologio.Tag) Then PubfrmEortologio.SetActiveDate(CDate(BarButtonEortologio.Tag))
    End Sub

#Region "Epilegmenos Asthenis"
    ''' <summary>
    ''' The Get returns only the local field. The Set also writes the shared PubEpilegmenosAsthenis
    ''' and refreshes the text box, so code elsewhere sees the same selection as this control.
    ''' </summary>
    Public Property EpilegmenosAsthenis(Optional ByVal intCaller As modEnums.Source = modEnums.Source.NotSpecified) As MainWrk.cAsthenis Implements MainWrk.IEpilogiAstheni.EpilegmenosAsthenis
        Get
            Return m_EpilegmenosAsthenis
        End Get
        Set(ByVal Value As MainWrk.cAsthenis)
            m_EpilegmenosAsthenis = Value
            PubEpilegmenosAsthenis = Value
            If Value IsNot Nothing Then
                ' The display text is Eponimo, a space, then Onoma, the same order used for
                ' appointment captions and tooltips further down.
                txtProepilegmenosAsthenis.Text = m_EpilegmenosAsthenis.Eponimo & " " & m_EpilegmenosAsthenis.Onoma
            Else
                txtProepilegmenosAsthenis.Text = rm.GetString("CLICK_HERE_SELECT_PATIENT")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The three editor buttons map as follows: Delete clears the selection, Redo reopens the
    ''' current cAsthenis through LoadPatient (or the picker if none is set), and Plus goes to
    ''' AddNewPatient. Any other button kind does nothing.
    ''' </summary>
    Private Sub txtProepilegmenosAsthenis_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtProepilegmenosAsthenis.ButtonPressed
        Try
            Cursor.Current = Cursors.WaitCursor
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' Setting the value to Nothing runs the property Set, which puts the selection
                ' prompt text back in the box.
                EpilegmenosAsthenis(MainWrk.modEnums.Source.InternalSet) = Nothing
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo Then
                If EpilegmenosAsthenis(Source.internal) IsNot Nothing Then
                    LoadPatient(EpilegmenosAsthenis(Source.internal).ID, True, False, Nothing)
                Else
                    SelectDefaultPatient()
                End If
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                AddNewPatient(False, Nothing)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' A click anywhere on the editor's text area does nothing. Only a hit test that lands on one
    ''' of its buttons opens the picker, so the hit info has to be computed from the editor's view
    ''' info at the mouse point.
    ''' </summary>
    Private Sub txtProepilegmenosAsthenis_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtProepilegmenosAsthenis.MouseClick
        Try
            Dim Edit As DevExpress.XtraEditors.ButtonEdit
            Dim hi As DevExpress.XtraEditors.ViewInfo.EditHitInfo
            Dim vi As DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo

            Me.Cursor = Cursors.WaitCursor

            Edit = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
            vi = TryCast(Edit.GetViewInfo(), DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo)
            hi = vi.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))
            If hi.HitTest = DevExpress.XtraEditors.ViewInfo.EditHitTest.Button Then
                SelectDefaultPatient()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmListAstheneis modally in SelectPerson mode and passes this control as ICaller, so
    ''' the list can report its choice back to this control. The form is disposed as soon as
    ''' ShowDialog returns.
    ''' </summary>
    Private Sub SelectDefaultPatient()
        Dim myForm As frmListAstheneis
        myForm = New frmListAstheneis
        myForm.ICaller = Me
        myForm.StartPosition = FormStartPosition.CenterScreen
        myForm.CtlListAstheneis1.InitControl(ListType.SelectPerson)
        myForm.ShowDialog()
        myForm.Dispose()
    End Sub
#End Region

#Region "Async Data Loading"
    ''' <summary>
    ''' Runs the SQL queries and raises onDatasetReturn, onConnectionRetry and onDatabaseException,
    ''' which are handled further down. Its objDB and Ctl are set again before every batch of
    ''' requests.
    ''' </summary>
    Private WithEvents AsyncDataReciever As New cAsyncDataReceiver
    ''' <summary>
    ''' Counts the query results still pending. LoadingData reports True while this count is above
    ''' zero.
    ''' </summary>
    Private _ThingsToDo As Integer = 0
    ''' <summary>
    ''' The ThingsToDo argument chooses the action. Setting True with a count above zero starts a
    ''' batch; setting False with no argument counts down by one. For example, LoadingData(3) = True
    ''' gives 3, and three LoadingData() = False calls give 2, 1 and 0, at which point the loading
    ''' indicator is hidden. Setting True with no count changes nothing.
    ''' </summary>
    Property LoadingData(Optional ByVal ThingsToDo As Integer = 0) As Boolean
        Get
            Return _ThingsToDo > 0
        End Get
        Set(ByVal value As Boolean)
            _LoadingData = value
            If value AndAlso ThingsToDo > 0 Then
                _ThingsToDo = ThingsToDo
            ElseIf value = False AndAlso ThingsToDo = 0 Then
                _ThingsToDo -= 1
            End If
            ' The bar indicator follows the counter, not the value being set, so it stays visible
            ' until the last pending result is counted down.
            BarButtonLoadingData.Visibility = CType(IIf(_ThingsToDo > 0, BarItemVisibility.Always, BarItemVisibility.Never), BarItemVisibility)
        End Set
    End Property

#End Region

#Region "Scheduler Control"
    ''' <summary>
    ''' IDs of the appointments that were selected before a dataset merge. The merge clears the
    ''' storage, so these IDs are used to reselect the same appointments afterwards.
    ''' </summary>
    Private SelectedApts As New List(Of Integer)
    Private _LoadingData As Boolean = False
    ''' <summary>
    ''' The storage's FetchAppointments event is ignored until this is True, so loading does not
    ''' start while the control is still being set up.
    ''' </summary>
    Public Property AllowFetchDataEvent As Boolean = False
    ''' <summary>
    ''' The navigator range covered by the last load that actually started. FetchAppointments and
    ''' LoadSchedulerData compare the current range with it to decide whether new data is needed.
    ''' </summary>
    Private Property LastFetchedInterval As DevExpress.XtraScheduler.TimeInterval
    Private Sub SchedulerStorage1_FetchAppointments(sender As Object, e As DevExpress.XtraScheduler.FetchAppointmentsEventArgs) Handles SchedulerStorage1.FetchAppointments
        If AllowFetchDataEvent = False Then Return
        ' Data is loaded again only when the navigator now reaches outside the range fetched last
        ' time. Moving inside that range, for example from one week to the next within a loaded
        ' month, starts no query.
        If LastFetchedInterval Is Nothing OrElse CtlDateNavigator1.MyStartDate < LastFetchedInterval.Start OrElse CtlDateNavigator1.MyEndDate > LastFetchedInterval.End Then
            LoadSchedulerData(enumSchedulerData.All, False)
        End If
    End Sub
    ''' <summary>
    ''' The updates are wrapped in BeginUpdate and EndUpdate so the scheduler redraws once. The
    ''' layout is restored before work days, work time and the start date are set, so those settings
    ''' are not overwritten by values saved in the layout.
    ''' </summary>
    Public Sub InitControl(ByVal SchedulerStartDate As Date)
        SchedulerControl1.BeginUpdate()
        SchedulerStorage1.Appointments.ResourceSharing = True
        LoadSchedulerLayout(SchedulerControl1)
        LoadWorkDays()
        SetWorkTime(True)
        SchedulerControl1.Start = SchedulerStartDate
        ' With ShowAllAppointments True (the default), nothing is loaded here and the first load
        ' comes from FetchAppointments. With it False, the fixed days-back window is loaded
        ' straight away.
        If PubObjNINI.Configs("Randevou").GetBoolean("ShowAllAppointments", True) = False Then
            LoadSchedulerData(enumSchedulerData.All)
        End If

        ' The time ruler in the day view and the one in the work-week view are both set to show
        ' the client time zone. Each view's ruler collection is assumed to hold at least one
        ' entry.
        CType(SchedulerControl1.Views.DayView.TimeRulers, DevExpress.Utils.DXCollection(Of DevExpress.XtraScheduler.TimeRuler))(0).UseClientTimeZone = True
        CType(SchedulerControl1.Views.WorkWeekView.TimeRulers, DevExpress.Utils.DXCollection(Of DevExpress.XtraScheduler.TimeRuler))(0).UseClientTimeZone = True
        SchedulerControl1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Rebuilds the scheduler's work days from the "Randevou" config section between BeginUpdate
    ''' and EndUpdate, so the views update only once.
    ''' </summary>
    Public Sub LoadWorkDays()
        Dim collection As DevExpress.XtraScheduler.WorkDaysCollection = SchedulerControl1.WorkDays
        collection.BeginUpdate()
        Try
            collection.Clear()
            ' Add a range of work days to the WorkDays collection 
            SchedulerControl1.WorkDays.Add(CType(PubObjNINI.Configs("Randevou").GetInt("WorkDaySunday", 0) Or PubObjNINI.Configs("Randevou").GetInt("WorkDayMonday", DevExpress.XtraScheduler.WeekDays.Monday) Or PubObjNINI.Configs("Randevou").GetInt("WorkDayTuesday", DevExpress.XtraScheduler.WeekDays.Tuesday) Or PubObjNINI.Configs("Randevou").GetInt("WorkDayWednesday", DevExpress.XtraScheduler.WeekDays.Wednesday) Or PubObjNINI.Configs("Randevou").GetInt("WorkDayThursday", DevExpress.XtraScheduler.WeekDays.Thursday) Or PubObjNINI.Configs("Randevou").GetInt("WorkDayFriday", DevExpress.XtraScheduler.WeekDays.Friday) Or PubObjNINI.Configs("Randevou").GetInt("WorkDaySaturday", 0), DevExpress.XtraScheduler.WeekDays))
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            collection.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Work hours come from whole-hour config values that default to 8 and 21, which gives 08:00 to
    ''' 21:00. The same interval is used by both the day view and the work-week view, and it is also
    ''' the print range in btnPrint_Click.
    ''' </summary>
    Public Sub SetWorkTime(ByVal FocusWorkTime As Boolean)
        Dim workTimeInterval As New DevExpress.XtraScheduler.TimeOfDayInterval()
        workTimeInterval.Start = New TimeSpan(PubObjNINI.Configs("Randevou").GetInt("RandevouOrarioEnarksi", 8), 0, 0)
        workTimeInterval.End = New TimeSpan(PubObjNINI.Configs("Randevou").GetInt("RandevouOrarioLiksi", 21), 0, 0)
        SchedulerControl1.DayView.WorkTime = workTimeInterval
        SchedulerControl1.WorkWeekView.WorkTime = workTimeInterval
        ' When FocusWorkTime is True, both views scroll so that the first visible row is the start
        ' of the working day.
        If FocusWorkTime Then
            SchedulerControl1.DayView.TopRowTime = workTimeInterval.Start
            SchedulerControl1.WorkWeekView.TopRowTime = workTimeInterval.Start
        End If
    End Sub
    ''' <summary>
    ''' Stops LoadAppointmentInEditForm from running again while it is already running, for example
    ''' when Application.DoEvents inside its wait loop lets a second request through.
    ''' </summary>
    Dim WillShowEditForm As Boolean
    ''' <summary>
    ''' Finds and opens one appointment by ID. It switches to the day view on StartDate, waits until
    ''' any running load finishes, selects the matching appointment and clicks the edit button,
    ''' which opens the dialog through BarManager1_ItemClick. Afterwards it restores the previous
    ''' view type and start date. If no appointment matches, it beeps.
    ''' </summary>
    Public Sub LoadAppointmentInEditForm(ByVal AppointmentID As Integer, ByVal StartDate As Date)
        Dim oldDate As Date
        Dim oldViewtype As DevExpress.XtraScheduler.SchedulerViewType
        If WillShowEditForm = True Then Exit Sub
        Try
            Cursor.Current = Cursors.WaitCursor
            WillShowEditForm = True

            oldDate = SchedulerControl1.Start
            oldViewtype = SchedulerControl1.ActiveViewType

            SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
            SchedulerControl1.Start = StartDate

            ' Changing Start can trigger a fetch. The loop sleeps 50 ms and pumps messages so that
            ' the background results can arrive and count LoadingData down to zero before the
            ' storage is searched.
            While LoadingData
                Threading.Thread.Sleep(50)
                Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor
            End While
            Dim found As Boolean = False
            ' The search runs from the last appointment to the first and stops at the first match.
            ' The selection is cleared first, so only the target appointment is edited.
            For ctr As Integer = SchedulerStorage1.Appointments.Count - 1 To 0 Step -1
                If CInt(SchedulerStorage1.Appointments(ctr).CustomFields("ID")) = AppointmentID Then
                    SchedulerControl1.SelectedAppointments.Clear()
                    SchedulerControl1.SelectedAppointments.Add(SchedulerStorage1.Appointments.Item(ctr))
                    found = True
                    BarManager1.PerformClick(BarButtonProvoliRandevou)
                    Exit For
                End If
            Next
            If found = False Then
                Beep()
            End If

            SchedulerControl1.ActiveViewType = oldViewtype
            SchedulerControl1.Start = oldDate

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            WillShowEditForm = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The saved layout is an XML string stored under the key "&lt;scheduler name&gt;_&lt;parent
    ''' form name&gt;" in the "Settings" section. An empty value leaves the designer layout in
    ''' place. This needs ParentForm to be set, so it has to run after the control has been placed
    ''' on a form.
    ''' </summary>
    Private Sub LoadSchedulerLayout(ByVal SchedulerCtl As DevExpress.XtraScheduler.SchedulerControl)
        Dim xml As String
        xml = PubObjNINI.Configs("Settings").GetString(String.Format("{0}_{1}", SchedulerCtl.Name, Me.ParentForm.Name), "")
        If xml <> "" Then
            Dim s As Stream
            Dim sw As StreamWriter
            s = New MemoryStream
            ' The string is written into a memory stream with AutoFlush and the stream is rewound
            ' to the start, because RestoreLayoutFromStream reads from the current position.
            sw = New StreamWriter(s)
            sw.AutoFlush = True
            sw.Write(xml)
            s.Position = 0
            SchedulerCtl.RestoreLayoutFromStream(s)
        End If
    End Sub
    ''' <summary>
    ''' The reverse of LoadSchedulerLayout: it saves the layout to a memory stream, rewinds it,
    ''' reads it back as text and stores it under the same form-specific key.
    ''' </summary>
    Public Sub SaveSchedulerLayout()
        Dim xml As String
        Dim s As Stream
        Dim sr As StreamReader
        s = New MemoryStream
        SchedulerControl1.SaveLayoutToStream(s)
        sr = New StreamReader(s)
        s.Position = 0
        xml = sr.ReadToEnd
        PubObjNINI.Configs("Settings").Set(String.Format("{0}_{1}", SchedulerControl1.Name, Me.ParentForm.Name), xml)
    End Sub
    ''' <summary>
    ''' The navigator range that was asked for while a load was still running. Once the last pending
    ''' result arrives, onDatasetReturn starts a full reload if this is set.
    ''' </summary>
    Private Property PendingInterval As DevExpress.XtraScheduler.TimeInterval
    ''' <summary>
    ''' Starts background queries for the parts chosen by SchedulerData. If a load is already
    ''' running, it only records whether the current navigator range still needs fetching and
    ''' returns. LoadInSameThread is passed on to AsyncDataReciever. Errors are shown in the error
    ''' dialog and are not rethrown.
    ''' </summary>
    Public Sub LoadSchedulerData(ByVal SchedulerData As enumSchedulerData, Optional ByVal BeepIfStillLoading As Boolean = True, Optional ByVal LoadInSameThread As Boolean = False)
        Try
            If LoadingData Then
                If BeepIfStillLoading Then Beep()
                ' A range that stays inside the last fetch clears PendingInterval, so no reload
                ' follows. A range that reaches outside it is saved for the reload that happens
                ' once the current results are in.
                If CtlDateNavigator1.MyStartDate < LastFetchedInterval.Start OrElse CtlDateNavigator1.MyEndDate > LastFetchedInterval.End Then
                    PendingInterval = New DevExpress.XtraScheduler.TimeInterval(CtlDateNavigator1.MyStartDate, CtlDateNavigator1.MyEndDate)
                Else
                    PendingInterval = Nothing
                End If
                Exit Sub
            End If

            ' The range is recorded before the queries start. A later FetchAppointments for the
            ' same range therefore starts no second load, even while this one is still running.
            LastFetchedInterval = New DevExpress.XtraScheduler.TimeInterval(CtlDateNavigator1.MyStartDate, CtlDateNavigator1.MyEndDate)
            PendingInterval = Nothing

            Dim QueryEnd As Date
            Dim QueryStart As Date
            Dim NumDaysBefore As Integer
            Dim dsProvidersInstance As dsProviders
            Dim dsAppointmentsInstance As dsAppointments
            Dim dsAppointmentLabelsInstance As dsAppointmentLabels
            Dim strSQL As String

            If SchedulerData = enumSchedulerData.All Then
                ' All sets three pending results, one for each of the three queries it starts.
                ' Every other choice sets one.
                LoadingData(3) = True
            Else
                LoadingData(1) = True
            End If

            Dim s As String
            ' The database-specific character placed around date literals in the SQL string.
            s = PubObjDB.DBFace.GetDateSQLChar

            ' There are two query windows. With ShowAllAppointments set, the query uses exactly
            ' the navigator range. Otherwise it uses a fixed window that starts
            ' RandevouHmeresEmfanisis-1 days before today and has no end, whatever the view shows.
            ' For example, with the default 90 it starts 89 days before today.
            If PubObjNINI.Configs("Randevou").GetBoolean("ShowAllAppointments", True) Then
                QueryStart = LastFetchedInterval.Start
                QueryEnd = LastFetchedInterval.End
            Else
                NumDaysBefore = PubObjNINI.Configs("Randevou").GetInt("RandevouHmeresEmfanisis", 90)
                QueryStart = DateAdd(DateInterval.Day, -(NumDaysBefore - 1), Now.Date)
                QueryEnd = Date.MaxValue
            End If

            Dim cDates As New cDateFuncs
            ' LEFT OUTER joins keep appointments that have no Astheneis row or no label. The
            ' selected name, phone and label columns become custom fields that the display,
            ' tooltip and colour handlers read. An appointment is included only if it starts at or
            ' after QueryStart and ends at or before the end bound.
            strSQL = "SELECT     Astheneis.Onoma, Astheneis.Eponimo, Astheneis.Patronimo, " & _
                     "ASTHENEIS.PERTIL1, ASTHENEIS.PERTIL2, ASTHENEIS.PERTIL3, ASTHENEIS.PERTIL4," & _
                     "ASTHENEIS.TIL1, ASTHENEIS.TIL2, ASTHENEIS.TIL3, ASTHENEIS.TIL4, " & _
                     "LABELID, APPOINTMENT_LABELS.NAME AS LABEL_NAME, APPOINTMENT_LABELS.COLOR AS LABEL_COLOR, " & _
                     "AsthenwnRandevou.* " & _
                     "FROM         AsthenwnRandevou LEFT OUTER JOIN " & _
                     "Astheneis ON AsthenwnRandevou.IDAstheni = Astheneis.ID LEFT OUTER JOIN " & _
                     "APPOINTMENT_LABELS ON AsthenwnRandevou.LABELID = APPOINTMENT_LABELS.ID " & _
                     "WHERE Enarksi >= " & s & DataWrk.DataFunctions.getMySQLDate(QueryStart) & s & " AND Liksi <= " & s & DataWrk.DataFunctions.getMySQLDateAndTime(cDates.MaxDate(QueryEnd)) & s
            cDates = Nothing

            AsyncDataReciever.objDB = PubObjDB
            AsyncDataReciever.Ctl = Me
            ' Each query fills a new typed dataset. The result handler uses the type of that
            ' dataset to know which bound dataset to merge into. Providers flagged
            ' NOT_IN_APPOINTMENT are left out, and the rest come in LISTPOSITION order.
            If SchedulerData = enumSchedulerData.All OrElse SchedulerData = enumSchedulerData.Resources Then
                dsProvidersInstance = New dsProviders
                AsyncDataReciever.GetDatasetInNewThread(String.Format("SELECT * FROM Providers WHERE NOT_IN_APPOINTMENT = {0} ORDER BY LISTPOSITION ASC", PubObjDB.DBFace.GetBool(False)), dsProvidersInstance, dsProvidersInstance.PROVIDERS.TableName, True, 0, LoadInSameThread)
            End If
            If SchedulerData = enumSchedulerData.All OrElse SchedulerData = enumSchedulerData.Appointments OrElse SchedulerData = enumSchedulerData.AppointmentsAndLabels Then
                dsAppointmentsInstance = New dsAppointments
                AsyncDataReciever.GetDatasetInNewThread(strSQL, dsAppointmentsInstance, dsAppointmentsInstance.APPOINTMENTS_FIREBIRD.TableName, True, 0, LoadInSameThread)
            End If
            If SchedulerData = enumSchedulerData.All OrElse SchedulerData = enumSchedulerData.Labels OrElse SchedulerData = enumSchedulerData.AppointmentsAndLabels Then
                dsAppointmentLabelsInstance = New dsAppointmentLabels
                strSQL = "SELECT ID, NAME, COLOR FROM APPOINTMENT_LABELS ORDER BY NAME ASC"
                AsyncDataReciever.GetDatasetInNewThread(strSQL, dsAppointmentLabelsInstance, dsAppointmentLabelsInstance.APPOINTMENT_LABELS.TableName, True, 0, LoadInSameThread)
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Runs once for each returned dataset. It keeps the current selection, merges the data only if
    ''' refreshing is allowed and no recent local save is still within the tmrCancelAptDataLoad
    ''' window, counts LoadingData down, reselects the kept appointments, and finally starts a full
    ''' reload if a range is still pending.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatasetReturn(oDataset As System.Data.DataSet) Handles AsyncDataReciever.onDatasetReturn
        Dim CountedDown As Boolean = False
        Try
            Dim SelectedAppointment As DevExpress.XtraScheduler.Appointment
            Dim SelectedResourceIndex As Integer
            SchedulerControl1.BeginUpdate()
            SelectedApts.Clear()
            For Each SelectedAppointment In SchedulerControl1.SelectedAppointments
                SelectedApts.Add(CInt(SelectedAppointment.CustomFields("ID")))
            Next

            ' While the scheduler cannot refresh, or a save has just restarted the timer, the
            ' incoming data is thrown away so it cannot overwrite local edits. The current range
            ' is then marked pending instead, unless a modal form is open, in which case no reload
            ' is scheduled.
            If SchedulerControl1.Services.SchedulerState.IsDataRefreshAllowed = True AndAlso tmrCancelAptDataLoad.Enabled = False Then
                If TypeOf oDataset Is dsAppointments Then
                    ' The merge runs only when the XML of the new data differs from the bound
                    ' data. Identical results therefore cause no Clear and Merge, and no rebinding
                    ' of the scheduler.
                    If String.Equals(DsAppointments1.GetXml, DirectCast(oDataset, dsAppointments).GetXml, StringComparison.Ordinal) = False Then
                        DsAppointments1.APPOINTMENTS_FIREBIRD.Clear()
                        DsAppointments1.APPOINTMENTS_FIREBIRD.Merge(DirectCast(oDataset, dsAppointments).APPOINTMENTS_FIREBIRD)
                    End If
                ElseIf TypeOf oDataset Is dsProviders Then
                    If String.Equals(DsProviders1.GetXml, DirectCast(oDataset, dsProviders).GetXml, StringComparison.Ordinal) = False Then
                        ' The selected index of the resource list is saved before the provider
                        ' table is cleared and put back afterwards. Resource colours and hidden
                        ' days are then worked out again from the new rows.
                        SelectedResourceIndex = CtlResourcesCheckedListBox1.ResourcesCheckedListBox.SelectedIndex
                        DsProviders1.PROVIDERS.Clear()
                        DsProviders1.PROVIDERS.Merge(DirectCast(oDataset, dsProviders).PROVIDERS)
                        CtlResourcesCheckedListBox1.ResourcesCheckedListBox.SelectedIndex = SelectedResourceIndex
                        CtlResourcesCheckedListBox1.Visible = DsProviders1.PROVIDERS.Count > 0
                        LoadResourceColorsAndHiddenState()
                    End If
                ElseIf TypeOf oDataset Is dsAppointmentLabels Then
                    If String.Equals(DsAppointmentLabels1.GetXml, DirectCast(oDataset, dsAppointmentLabels).GetXml, StringComparison.Ordinal) = False Then
                        DsAppointmentLabels1.APPOINTMENT_LABELS.Clear()
                        DsAppointmentLabels1.APPOINTMENT_LABELS.Merge(DirectCast(oDataset, dsAppointmentLabels).APPOINTMENT_LABELS)
                        LoadAppointmentLabelsMenuItems()
                    End If
                End If
            Else
                If SchedulerControl1.Services.SchedulerState.IsModalFormOpened = False Then
                    PendingInterval = New DevExpress.XtraScheduler.TimeInterval(CtlDateNavigator1.MyStartDate, CtlDateNavigator1.MyEndDate)
                End If
            End If
            ' The countdown happens exactly once per result. CountedDown stops the Catch block
            ' from counting down a second time when the exception comes after this point.
            Me.LoadingData() = False
            CountedDown = True
            ' Each kept ID is searched for in the reloaded storage, and the first match is added
            ' to the selection. IDs that no longer exist are skipped without any message.
            For Each apt As Integer In SelectedApts
                For ctr As Integer = SchedulerStorage1.Appointments.Count - 1 To 0 Step -1
                    If CInt(SchedulerStorage1.Appointments(ctr).CustomFields("ID")) = apt Then
                        SchedulerControl1.SelectedAppointments.Add(SchedulerStorage1.Appointments.Item(ctr))
                        Exit For
                    End If
                Next
            Next
            ' Only the last result of a batch (counter at zero) starts the pending reload, so the
            ' chained load never overlaps the one that is finishing.
            If Me.LoadingData() = False AndAlso PendingInterval IsNot Nothing Then
                LoadSchedulerData(enumSchedulerData.All)
            End If

        Catch ex As Exception
            If Not CountedDown Then LoadingData = False
            PubObjErr.ShowBadError(ex, "")
        Finally
            SchedulerControl1.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the label submenu. It has one item per label with a colour swatch, then "remove
    ''' label" (Tag "-2") and "labels..." (Tag "-1"), which BarManager1_ItemClick recognises by tag
    ''' ID. Nothing is rebuilt while the appointment popup is open, so its items are never replaced
    ''' while they are on screen.
    ''' </summary>
    Private Sub LoadAppointmentLabelsMenuItems()
        Dim Label As dsAppointmentLabels.APPOINTMENT_LABELSRow
        Dim bbi As BarButtonItem
        Dim Tag As cGeneralObject
        Dim RemoveBtn As BarButtonItem
        Dim DefineBtn As BarButtonItem

        If PopupMenuAppointments.Opened Then Exit Sub

        BarSubItemLabel.ItemLinks.Clear()
        For Each Label In DsAppointmentLabels1.APPOINTMENT_LABELS.Rows
            bbi = New BarButtonItem(BarManager1, Label.NAME)
            Tag = New cGeneralObject(CStr(Label.ID), Label.NAME)
            bbi.Tag = Tag
            Dim g As Graphics
            Dim oBitmap As System.Drawing.Bitmap
            Dim Width, Height As Single
            ' The swatch is 16 by 14 pixels: a dark grey outline on the outermost pixels, filled
            ' inside with the label's stored ARGB colour, so the fill is 14 by 12 pixels starting
            ' at (1,1).
            Height = 14
            Width = 16
            oBitmap = New System.Drawing.Bitmap(CInt(Width), CInt(Height))
            g = Graphics.FromImage(oBitmap)
            g.DrawRectangle(Pens.DarkGray, 0, 0, Width - 1, Height - 1)
            Using brush As New SolidBrush(Color.FromArgb(Label.COLOR))
                g.FillRectangle(brush, 1, 1, Width - 2, Height - 2)
            End Using
            g.Dispose()
            bbi.PaintStyle = BarItemPaintStyle.CaptionGlyph
            bbi.Glyph = oBitmap
            BarSubItemLabel.ItemLinks.Add(bbi)
        Next
        RemoveBtn = New BarButtonItem(BarManager1, rm.GetString("REMOVE_LABEL"))
        Tag = New cGeneralObject("-2", "")
        RemoveBtn.Tag = Tag
        BarSubItemLabel.ItemLinks.Add(RemoveBtn, True)

        DefineBtn = New BarButtonItem(BarManager1, rm.GetString("APPOINTMENT_LABELS") & "...")
        Tag = New cGeneralObject("-1", "")
        DefineBtn.Tag = Tag
        BarSubItemLabel.ItemLinks.Add(DefineBtn, True)

        ' The submenu is disabled when there are no labels. EnableButtonStates sets it again from
        ' the appointment selection each time the popup is prepared.
        BarSubItemLabel.Enabled = DsAppointmentLabels1.APPOINTMENT_LABELS.Count > 0
    End Sub
    ''' <summary>
    ''' Works through the resources in storage order. A stored APPOINTMENTCOLOR of &amp;HFFFFFF
    ''' means the resource has no colour of its own, so it takes a colour schema picked by index
    ''' modulo the number of schemas. With 4 schemas, for example, resource 5 gets schema 1. CHHIDE
    ''' True hides the resource.
    ''' </summary>
    Private Sub LoadResourceColorsAndHiddenState()
        Dim Resource As DevExpress.XtraScheduler.Resource
        For ctr As Integer = 0 To SchedulerStorage1.Resources.Items.Count - 1
            Resource = SchedulerStorage1.Resources.Items(ctr)
            If CInt(Resource.CustomFields.Item("APPOINTMENTCOLOR")) = &HFFFFFF Then
                Resource.Color = SchedulerControl1.ResourceColorSchemas(ctr Mod SchedulerControl1.ResourceColorSchemas.Count).Cell
            Else
                Resource.Color = System.Drawing.Color.FromArgb(CInt(Resource.CustomFields.Item("APPOINTMENTCOLOR")))
            End If
            Resource.Visible = Not CBool(Resource.CustomFields.Item("CHHIDE"))
        Next
    End Sub
    ''' <summary>
    ''' Connection retries use the same shared handler as the main database object. That handler
    ''' decides, through the ByRef Retry value, whether the query runs again.
    ''' </summary>
    Private Sub AsyncDataReciever_onConnectionRetry(ex As System.Exception, sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        modPublicVariables.PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub
    ''' <summary>
    ''' A failed query still counts as one finished result. Without the countdown, LoadingData would
    ''' stay True, and LoadSchedulerData would only beep and never load again.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatabaseException(ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        LoadingData() = False
        PubObjErr.ShowBadError(ex, "")
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when the deletion does not come from the edit dialog (myForm
    ''' missing or hidden). The message shows the name fields when IDASTHENI is above zero, followed
    ''' by the subject. Answering No, or any error, cancels the deletion.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentDeleting(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentDeleting
        Dim SureMsgText As String
        Try
            If myForm Is Nothing OrElse myForm.Visible = False Then
                Cursor.Current = Cursors.WaitCursor
                If CType(CType(e.Object, DevExpress.XtraScheduler.Appointment).CustomFields("IDASTHENI"), Integer) > 0 Then
                    SureMsgText = CType(CType(e.Object, DevExpress.XtraScheduler.Appointment).CustomFields("EPONIMO"), Object).ToString & " " & CType(CType(e.Object, DevExpress.XtraScheduler.Appointment).CustomFields("ONOMA"), Object).ToString & vbNewLine & vbNewLine & DirectCast(e.Object, DevExpress.XtraScheduler.Appointment).Subject
                Else
                    SureMsgText = DirectCast(e.Object, DevExpress.XtraScheduler.Appointment).Subject
                End If

                If MessageBox.Show(rm.GetString("Q_DEL_APPOINT_SURE") & vbNewLine & vbNewLine & SureMsgText, rm.GetString("DEL_APPOINT"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
            e.Cancel = True
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' For an insert from the scheduler itself (no visible edit dialog), the current
    ''' EpilegmenosAsthenis fills the name and phone fields, and IDASTHENI stays "-1" when none is
    ''' selected. Status, auto options and notes get their defaults. Every insert, dialog or not,
    ''' gets CREATIONTIME and the provider and operatory IDs.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentInserting(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentInserting
        If myForm Is Nothing OrElse myForm.Visible = False Then
            Dim IDAsthenouStr As String = "-1"
            If EpilegmenosAsthenis(modPublicVariables.MainSource) IsNot Nothing Then
                IDAsthenouStr = EpilegmenosAsthenis(modPublicVariables.MainSource).ID
                e.Object.CustomFields("ONOMA") = EpilegmenosAsthenis(modPublicVariables.MainSource).Onoma
                e.Object.CustomFields("EPONIMO") = EpilegmenosAsthenis(modPublicVariables.MainSource).Eponimo
                e.Object.CustomFields("PERTIL1") = EpilegmenosAsthenis(modPublicVariables.MainSource).PerTil1
                e.Object.CustomFields("PERTIL2") = EpilegmenosAsthenis(modPublicVariables.MainSource).PerTil2
                e.Object.CustomFields("PERTIL3") = EpilegmenosAsthenis(modPublicVariables.MainSource).PerTil3
                e.Object.CustomFields("PERTIL4") = EpilegmenosAsthenis(modPublicVariables.MainSource).PerTil4
                e.Object.CustomFields("TIL1") = EpilegmenosAsthenis(modPublicVariables.MainSource).Til1
                e.Object.CustomFields("TIL2") = EpilegmenosAsthenis(modPublicVariables.MainSource).Til2
                e.Object.CustomFields("TIL3") = EpilegmenosAsthenis(modPublicVariables.MainSource).Til3
                e.Object.CustomFields("TIL4") = EpilegmenosAsthenis(modPublicVariables.MainSource).Til4
            End If

            e.Object.CustomFields("IDASTHENI") = IDAsthenouStr
            e.Object.CustomFields("KATASTASI") = CInt(Katastasi.Epivevaiomeni)
            e.Object.CustomFields("AUTOKATASTASI") = PubObjNINI.Configs("Randevou").GetBoolean("RandevouAutoKatastasi", True)
            e.Object.CustomFields("AUTODELETE") = PubObjNINI.Configs("Randevou").GetBoolean("RandevouAutoDelete", False)
            e.Object.CustomFields("SIMIOSEIS") = DirectCast(e.Object, DevExpress.XtraScheduler.Appointment).Subject
        End If

        e.Object.CustomFields("CREATIONTIME") = Now

        With CType(e.Object, DevExpress.XtraScheduler.Appointment)
            ' Both resource IDs are cleared before the loop, so an unassigned resource leaves
            ' Nothing. Each resource goes to PROVIDERID or OPERATORYID depending on its
            ' PROVIDERTYPE, and the empty resource counts as Nothing. If two resources of the same
            ' kind are assigned, the one that comes later wins.
            ' SchedulerStorage1_AppointmentChanging repeats this mapping, and the two copies have
            ' to stay the same.
            .CustomFields("OPERATORYID") = Nothing
            .CustomFields("PROVIDERID") = Nothing
            Dim ResourceID As Object
            Dim ResourceItem As DevExpress.XtraScheduler.Resource
            For Each ResourceID In .ResourceIds
                ResourceItem = SchedulerStorage1.Resources.GetResourceById(ResourceID)
                If ResourceItem.Id.GetType IsNot GetType(DevExpress.XtraScheduler.Resource) Then
                    If (CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Atomo OrElse CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Ergastirio) Then
                        .CustomFields("PROVIDERID") = CType(IIf(TypeOf ResourceItem.Id Is DevExpress.XtraScheduler.Native.EmptyResource, Nothing, ResourceItem.Id), Object)
                    ElseIf (CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Iatros OrElse CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Odontiatros) Then
                        .CustomFields("OPERATORYID") = CType(IIf(TypeOf ResourceItem.Id Is DevExpress.XtraScheduler.Native.EmptyResource, Nothing, ResourceItem.Id), Object)
                    End If
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' The newest Added row has to be found before AppointmentsChanged runs, because that save
    ''' calls AcceptChanges and removes the Added state. The row's ID is then copied into the
    ''' appointment's ID custom field, but only when exactly one appointment was inserted.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentsInserted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsInserted
        Try
            Dim row As dsAppointments.APPOINTMENTS_FIREBIRDRow = Nothing
            For ctr As Integer = DsAppointments1.APPOINTMENTS_FIREBIRD.Rows.Count - 1 To 0 Step -1
                If DsAppointments1.APPOINTMENTS_FIREBIRD.Rows(ctr).RowState = DataRowState.Added Then
                    row = DirectCast(DsAppointments1.APPOINTMENTS_FIREBIRD.Rows(ctr), dsAppointments.APPOINTMENTS_FIREBIRDRow)
                    Exit For
                End If
            Next
            AppointmentsChanged()

            If e.Objects.Count = 1 Then
                CType(e.Objects(0), DevExpress.XtraScheduler.Appointment).CustomFields.Item("ID") = row.ID
                'Fix Frm Asthenis
                If myForm Is Nothing OrElse myForm.Visible = False Then
                    UpdateFrmAstheneis(DirectCast(e.Objects(0), DevExpress.XtraScheduler.Appointment), True)
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub
    ''' <summary>
    ''' Reloads appointments in every open frmAsthenis that shows the same ID as the appointment's
    ''' IDASTHENI. The comparison is done as strings, and forms still on a new record are skipped.
    ''' With RelloadAllRecalls set, it also refreshes the recalls grid if that form is open.
    ''' </summary>
    Private Sub UpdateFrmAstheneis(ByVal app As DevExpress.XtraScheduler.Appointment, ByVal RelloadAllRecalls As Boolean)
        'Fix Frm Asthenis
        Dim frm As Form
        For Each frm In PubFormsCollection
            If TypeOf frm Is frmAsthenis Then
                If CType(frm, frmAsthenis).objAsthenis.ID = CStr(app.CustomFields.Item("IDASTHENI")) Then
                    If CType(frm, frmAsthenis).NewRecord = False Then
                        CType(frm, MainWrk.IRandevou).LoadRandevou(False)
                    End If
                End If
            End If
        Next

        If RelloadAllRecalls Then
            If Not PubFrmRecalls Is Nothing Then
                PubFrmRecalls.UpdateGridData(False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stamps the change time and maps the resources to PROVIDERID and OPERATORYID in the same way
    ''' as the insert handler, so a moved appointment saves its new resource.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentChanging(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentChanging
        e.Object.CustomFields("LASTMODIFICATIONTIME") = Now
        With CType(e.Object, DevExpress.XtraScheduler.Appointment)
            .CustomFields("OPERATORYID") = Nothing
            .CustomFields("PROVIDERID") = Nothing
            Dim ResourceID As Object
            Dim ResourceItem As DevExpress.XtraScheduler.Resource
            For Each ResourceID In .ResourceIds
                ResourceItem = SchedulerStorage1.Resources.GetResourceById(ResourceID)
                If ResourceItem.Id.GetType IsNot GetType(DevExpress.XtraScheduler.Resource) Then
                    If (CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Atomo OrElse CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Ergastirio) Then
                        .CustomFields("PROVIDERID") = CType(IIf(TypeOf ResourceItem.Id Is DevExpress.XtraScheduler.Native.EmptyResource, Nothing, ResourceItem.Id), Object)
                    ElseIf (CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Iatros OrElse CInt(CType(ResourceItem.CustomFields, Object)("PROVIDERTYPE")) = ProviderType.Odontiatros) Then
                        .CustomFields("OPERATORYID") = CType(IIf(TypeOf ResourceItem.Id Is DevExpress.XtraScheduler.Native.EmptyResource, Nothing, ResourceItem.Id), Object)
                    End If
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Saves first, then refreshes the related forms, so they reload the data that was just
    ''' written. When the change comes through the edit dialog, the forms are not refreshed here.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentsChangedDeleted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsChanged, SchedulerStorage1.AppointmentsDeleted
        Try
            AppointmentsChanged()

            If myForm Is Nothing OrElse myForm.Visible = False Then
                Dim app As DevExpress.XtraScheduler.Appointment
                For Each app In e.Objects
                    'Fix Frm Asthenis
                    UpdateFrmAstheneis(app, True)
                Next
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Saves all pending changes through the table adapter on the shared connection, accepts them,
    ''' and queues a calendar sync. Stopping and starting the timer makes its interval begin again
    ''' now, and query results that arrive during that interval are discarded by onDatasetReturn.
    ''' </summary>
    Private Sub AppointmentsChanged()
        AppointmentS_FIREBIRD_TableAdapter1.Connection = PubObjDB.Connection
        AppointmentS_FIREBIRD_TableAdapter1.Update(DsAppointments1.APPOINTMENTS_FIREBIRD)
        DsAppointments1.APPOINTMENTS_FIREBIRD.AcceptChanges()

        SyncAppointmentsWithGoogleCalendar()

        tmrCancelAptDataLoad.Stop()
        tmrCancelAptDataLoad.Start()
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ReloadShedulerData(True)
    End Sub
    ''' <summary>
    ''' The public way to reload everything. A call made during a running load only beeps (if asked)
    ''' and records the range as pending.
    ''' </summary>
    Public Sub ReloadShedulerData(ByVal BeepIfStillLoading As Boolean)
        Try
            Cursor.Current = Cursors.WaitCursor
            LoadSchedulerData(enumSchedulerData.All, BeepIfStillLoading)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The currently open edit dialog. The storage event handlers treat it as visible to tell edits
    ''' made in the dialog apart from drag, drop and delete actions in the scheduler.
    ''' </summary>
    Dim myForm As frmAppointmentEditDialog
    ''' <summary>
    ''' Replaces the built-in edit form with frmAppointmentEditDialog. A status preset by the note
    ''' command is applied first. Setting Handled stops the scheduler from showing its own form, and
    ''' the dialog's result is passed back to the scheduler.
    ''' </summary>
    Private Sub SchedulerControl1_EditAppointmentFormShowing(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        Cursor.Current = Cursors.WaitCursor
        Dim app As DevExpress.XtraScheduler.Appointment = e.Appointment
        If NewAppointmetnKatastasi IsNot Nothing Then
            app.CustomFields("KATASTASI") = CInt(NewAppointmetnKatastasi)
        End If
        ' The third argument is True only for a recurring appointment that is not yet in storage.
        myForm = New frmAppointmentEditDialog(CType(sender, DevExpress.XtraScheduler.SchedulerControl), app, app.IsRecurring AndAlso SchedulerStorage1.Appointments.IsNewAppointment(app), DsAppointmentLabels1)

        Try
            myForm.LookAndFeel.ParentLookAndFeel = SchedulerControl1.LookAndFeel
            e.DialogResult = myForm.ShowDialog()
            SchedulerControl1.Refresh()
            e.Handled = True
        Finally
            myForm.Dispose()
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' The status strip colour comes from KATASTASI. A value not listed here keeps the default
    ''' colour of the new status object. The background is the stored label colour, or a fixed
    ''' fallback when the appointment has no label.
    ''' </summary>
    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing
        Try
            Dim CustomStatus As New DevExpress.XtraScheduler.AppointmentStatus

            Select Case CInt(e.ViewInfo.Appointment.CustomFields.Item("KATASTASI"))
                Case Katastasi.MiEkremesRandevou
                    CustomStatus.Color = Color.Red
                Case Katastasi.AnenergosRandevou
                    CustomStatus.Color = Color.LimeGreen
                Case Katastasi.AnamoniRandevou
                    CustomStatus.Color = Color.Orange
                Case Katastasi.OloklirwmenosRadevou
                    CustomStatus.Color = Color.CornflowerBlue
                Case Katastasi.Akirwmenos
                    CustomStatus.Color = Color.Gray
            End Select

            If e.ViewInfo.Appointment.CustomFields.Item("LABEL_COLOR") IsNot DBNull.Value AndAlso e.ViewInfo.Appointment.CustomFields.Item("LABEL_COLOR") IsNot Nothing Then
                e.ViewInfo.Appearance.BackColor = Color.FromArgb(CType(e.ViewInfo.Appointment.CustomFields.Item("LABEL_COLOR"), Integer))
            Else
                e.ViewInfo.Appearance.BackColor = Color.FromArgb(-1)
            End If
            e.ViewInfo.Status = CustomStatus
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub
    ''' <summary>
    ''' Draws a translucent grey hatch over cells on days when the resource is not available. In a
    ''' selected cell that is not in the timeline view, it draws the time in white. For example, a
    ''' 9:00 to 10:00 selection over two half-hour cells shows "9:00" in the first cell and "10:00"
    ''' in the second, and a selection of one cell shows "start - end".
    ''' </summary>
    Private Sub SchedulerControl1_CustomDrawTimeCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles SchedulerControl1.CustomDrawTimeCell
        If TypeOf e.ObjectInfo Is DevExpress.XtraScheduler.Drawing.TimeCell Then
            Dim tc As DevExpress.XtraScheduler.Drawing.TimeCell
            tc = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.TimeCell)
            If Not (IsResourceAvailable(tc.Resource, tc.Interval.Start)) Then
                Dim hBrush As Drawing2D.HatchBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.FromArgb(100, Color.Gray.R, Color.Gray.G, Color.Gray.B), Color.Transparent)
                e.DrawDefault()
                e.Graphics.FillRectangle(hBrush, e.Bounds)
                hBrush.Dispose()
                e.Handled = True
            End If

            If tc.Selected And SchedulerControl1.ActiveViewType <> DevExpress.XtraScheduler.SchedulerViewType.Timeline Then
                ' mask that time cell is selected with the time string 
                e.DrawDefault()
                Dim timeString As String = ""
                If SchedulerControl1.SelectedInterval.Start = tc.Interval.Start And SchedulerControl1.SelectedInterval.End = tc.Interval.End Then
                    timeString = String.Format("{0} - {1}", tc.Interval.Start.ToShortTimeString, tc.Interval.End.ToShortTimeString)
                    DrawSelectedTimeInTimeCell(e, tc, timeString)
                ElseIf SchedulerControl1.SelectedInterval.Start = tc.Interval.Start Then
                    timeString = String.Format("{0}", tc.Interval.Start.ToShortTimeString)
                    DrawSelectedTimeInTimeCell(e, tc, timeString)
                ElseIf SchedulerControl1.SelectedInterval.End = tc.Interval.End Then
                    timeString = String.Format("{0}", tc.Interval.End.ToShortTimeString)
                    DrawSelectedTimeInTimeCell(e, tc, timeString)
                End If

                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Centres the text in the cell but never lets it start left of the cell. For example, with
    ''' X=100, width 80 and text width 40, x is 120. With a text width of 100, the centred x would
    ''' be 90, so it is set to 100.
    ''' </summary>
    Private Sub DrawSelectedTimeInTimeCell(ByVal e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs, ByVal tc As DevExpress.XtraScheduler.Drawing.TimeCell, ByVal timeString As String)
        Dim textSize As SizeF
        textSize = e.Cache.Graphics.MeasureString(timeString, tc.Appearance.Font)
        Dim iX As Integer = e.Bounds.X + CType(Math.Round(e.Bounds.Width / 2, 0), Integer) - CType(Math.Round(textSize.Width / 2, 0), Integer)
        Dim x As Integer = CType(IIf(iX > e.Bounds.X, e.Bounds.X + CType(Math.Round(e.Bounds.Width / 2, 0), Integer) - CType(Math.Round(textSize.Width / 2, 0), Integer), e.Bounds.X), Integer)
        e.Cache.DrawString(timeString, tc.Appearance.Font, Brushes.White, New System.Drawing.Rectangle(x, e.Bounds.Y + CType(Math.Round(e.Bounds.Height / 2, 0), Integer) - CType(Math.Round(textSize.Height / 2, 0), Integer), CType(textSize.Width, Integer), e.Bounds.Height), StringFormat.GenericDefault)

    End Sub
    ''' <summary>
    ''' Maps the weekday to its CH* custom field. The resource counts as available when that field
    ''' is True, or when it is missing entirely.
    ''' </summary>
    Private Function IsResourceAvailable(ByVal Resource As DevExpress.XtraScheduler.Resource, ByVal oDate As Date) As Boolean
        Dim HideDayName As String = ""
        Select Case oDate.DayOfWeek
            Case DayOfWeek.Sunday
                HideDayName = "CHSUNDAY"
            Case DayOfWeek.Monday
                HideDayName = "CHMONDAY"
            Case DayOfWeek.Tuesday
                HideDayName = "CHTUESDAY"
            Case DayOfWeek.Wednesday
                HideDayName = "CHWEDNESDAY"
            Case DayOfWeek.Thursday
                HideDayName = "CHTHURSDAY"
            Case DayOfWeek.Friday
                HideDayName = "CHFRIDAY"
            Case DayOfWeek.Saturday
                HideDayName = "CHSATURDAY"
        End Select
        If CBool(Resource.CustomFields.Item(HideDayName)) Or Resource.CustomFields.Item(HideDayName) Is Nothing Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Appointments linked through IDASTHENI show the surname and name as text and the subject as
    ''' description. The others show the subject. A label name, when present, is appended in
    ''' parentheses.
    ''' </summary>
    Private Sub SchedulerControl1_InitAppointmentDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.AppointmentDisplayTextEventArgs) Handles SchedulerControl1.InitAppointmentDisplayText
        If e.ViewInfo.Appointment.CustomFields.Item("IDASTHENI") IsNot Nothing AndAlso CType(e.ViewInfo.Appointment.CustomFields.Item("IDASTHENI"), Integer) > 0 Then
            e.Text = CType(e.ViewInfo.Appointment.CustomFields.Item("EPONIMO"), Object).ToString & " " & CType(e.ViewInfo.Appointment.CustomFields.Item("ONOMA"), Object).ToString
            e.Description = e.Appointment.Subject
        Else
            e.Text = e.ViewInfo.Appointment.Subject
        End If
        If e.ViewInfo.Appointment.CustomFields("LABEL_NAME") IsNot DBNull.Value AndAlso e.ViewInfo.Appointment.CustomFields("LABEL_NAME") IsNot Nothing Then
            e.Text = String.Format("{0} ({1})", e.Text, e.ViewInfo.Appointment.CustomFields("LABEL_NAME"))
        End If
    End Sub

    ''' <summary>
    ''' Registers for the parent form's FormClosed event so the splitter positions are saved. Both
    ''' splitter restores depend on the saved DateNavAndRes position being above -1, which is
    ''' treated as nothing having been stored.
    ''' </summary>
    Private Sub ctlAppointments_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.ParentForm IsNot Nothing Then
            AddHandler Me.ParentForm.FormClosed, AddressOf frmParent_Closed
        End If
        If My.Settings.Scheduler_SplitContainerDateNavAndRes_SplitterPosition > -1 Then
            SplitContainerDateNavAndRes.SplitterPosition = My.Settings.Scheduler_SplitContainerDateNavAndRes_SplitterPosition
            SplitContainerDateNavAndRes.Collapsed = My.Settings.Scheduler_SplitContainerDateNavAndRes_Collapsed
        End If
        If My.Settings.Scheduler_SplitContainerDateNavAndRes_SplitterPosition > -1 Then
            SplitContainerScheduler.SplitterPosition = My.Settings.Scheduler_SplitContainerScheduler_SplitterPosition
            SplitContainerScheduler.Collapsed = My.Settings.Scheduler_SplitContainerScheduler_Collapsed
        End If
        SyncAppointmentsWithGoogleCalendar()
        modPublicMethods.SetGoogleCalendarSyncUI(Me)
    End Sub
    Private Sub frmParent_Closed(sender As Object, e As FormClosedEventArgs)
        My.Settings.Scheduler_SplitContainerScheduler_SplitterPosition = SplitContainerScheduler.SplitterPosition
        My.Settings.Scheduler_SplitContainerScheduler_Collapsed = SplitContainerScheduler.Collapsed
        My.Settings.Scheduler_SplitContainerDateNavAndRes_SplitterPosition = SplitContainerDateNavAndRes.SplitterPosition
        My.Settings.Scheduler_SplitContainerDateNavAndRes_Collapsed = SplitContainerDateNavAndRes.Collapsed
    End Sub
    ''' <summary>
    ''' The options form gets this control through ofrmAstheneisRandevou, so after saving it can
    ''' apply settings such as work days or work time back to this control.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        Dim myFormAppointmentOptions As New frmAstheniRandevouOptions
        myFormAppointmentOptions.FillFormWithObjectData()
        myFormAppointmentOptions.StartPosition = FormStartPosition.CenterParent
        myFormAppointmentOptions.ofrmAstheneisRandevou = Me
        myFormAppointmentOptions.DataSaved = True
        myFormAppointmentOptions.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds the bar caption listing the holiday entries for d. Nothing is done if the button
    ''' already shows that date. The five fixed categories and any movable entries are paired with
    ''' localised suffixes, and the button is hidden when the combined text is empty.
    ''' </summary>
    Private Sub ShowSelectedEorti(ByVal d As Date)
        If PubObjEortes Is Nothing Then Exit Sub

        Dim basicMessge As String

        If BarButtonEortologio.Tag IsNot Nothing AndAlso IsDate(BarButtonEortologio.Tag) AndAlso CType(BarButtonEortologio.Tag, DateTime).Date = d.Date Then
        Else
            PubObjEortes.Onomastiki.LipsiStoixeiwn(d)
            PubObjEortes.Thriskeftiki.LipsiStoixeiwn(d)
            PubObjEortes.Ethniki.LipsiStoixeiwn(d)
            PubObjEortes.Pagosmia.LipsiStoixeiwn(d)
            PubObjEortes.Simeiwsi.LipsiStoixeiwn(d)
            Dim EortesKinites() As Eortologio.cEortiKiniti = PubObjEortes.Kiniti.LipsiStoixeiwn(d)
            Dim basicCaptions() As String = New String() _
            {PubObjEortes.Onomastiki.Name, PubObjEortes.Thriskeftiki.Name, PubObjEortes.Ethniki.Name, _
            PubObjEortes.Pagosmia.Name, PubObjEortes.Simeiwsi.Name}
            Dim sufixes() As String = New String() _
            {rm.GetString("NAME_DAY"), rm.GetString("RELIGIOUS_HOLIDAY"), rm.GetString("NATIONAL_HOLIDAY"), _
            rm.GetString("WORLD_DAY"), rm.GetString("NOTE")}

            If EortesKinites IsNot Nothing Then
                For Each EortiKiniti As Eortologio.cEortiKiniti In EortesKinites
                    ' Each movable entry grows both arrays by one, so caption and suffix positions
                    ' stay paired for MakeSearatedString.
                    ReDim Preserve basicCaptions(basicCaptions.GetUpperBound(0) + 1)
                    basicCaptions(basicCaptions.GetUpperBound(0)) = EortiKiniti.Name
                    ReDim Preserve sufixes(sufixes.GetUpperBound(0) + 1)
                    sufixes(sufixes.GetUpperBound(0)) = rm.GetString("MOVABLE_EVENT")
                Next
            End If

            basicMessge = MakeSearatedString(basicCaptions, sufixes, ": ", ",   ")
            BarButtonEortologio.Caption = basicMessge
            BarButtonEortologio.Tag = d
            BarButtonEortologio.Visibility = CType(IIf(basicMessge = "", BarItemVisibility.Never, BarItemVisibility.Always), BarItemVisibility)
        End If
    End Sub
    Private Sub SchedulerControl1_VisibleIntervalChanged(sender As Object, e As EventArgs) Handles SchedulerControl1.VisibleIntervalChanged
        ShowSelectedEorti(SchedulerControl1.ActiveView.SelectedInterval.Start)
    End Sub
    Private Sub SchedulerControl1_SelectionChanged(sender As Object, e As EventArgs) Handles SchedulerControl1.SelectionChanged
        ShowSelectedEorti(SchedulerControl1.ActiveView.SelectedInterval.Start)
    End Sub
    ''' <summary>
    ''' The scheduler's own menu items are removed and PopupMenuAppointments is shown at the cursor
    ''' instead, after its buttons have been enabled to match the current selection.
    ''' </summary>
    Private Sub SchedulerControl1_PreparePopupMenu(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PreparePopupMenuEventArgs) Handles SchedulerControl1.PreparePopupMenu
        EnableButtonStates()

        e.Menu.Items.Clear()
        PopupMenuAppointments.ShowPopup(Control.MousePosition)

    End Sub
    ''' <summary>
    ''' Add and add-note need no selection. Edit needs exactly one appointment, delete and label
    ''' need at least one, and opening the cAsthenis needs a single selection whose IDASTHENI is
    ''' above zero.
    ''' </summary>
    Private Sub EnableButtonStates()
        Try
            Dim selectedItemsCount As Integer = SchedulerControl1.SelectedAppointments.Count

            BarButtonProsthikiRandevou.Enabled = (selectedItemsCount = 0)
            BarButtonProvoliRandevou.Enabled = (selectedItemsCount = 1)
            BarButtonDiagrafiRandevou.Enabled = (selectedItemsCount > 0)
            BarButtonProvoliAstheni.Enabled = (selectedItemsCount = 1 AndAlso CType(SchedulerControl1.SelectedAppointments(0).CustomFields("IDASTHENI"), Integer) > 0)
            BarButtonProsthikiSimeiwsis.Enabled = (selectedItemsCount = 0)
            BarSubItemLabel.Enabled = (selectedItemsCount > 0)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub
    ''' <summary>
    ''' A status preset for the next new appointment. It is set only while the note command runs,
    ''' and SchedulerControl1_EditAppointmentFormShowing reads it.
    ''' </summary>
    Private NewAppointmetnKatastasi As Object
    ''' <summary>
    ''' All bar item clicks arrive here and are sorted by item name. After that, any item whose Tag
    ''' is a cGeneralObject is handled as a label action: "-1" opens the label list, "-2" clears the
    ''' label fields, and any other ID copies that label's ID, colour and name onto every selected
    ''' appointment.
    ''' </summary>
    Private Sub BarManager1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManager1.ItemClick
        Dim cmd As DevExpress.XtraScheduler.Commands.SchedulerCommand
        Try
            Cursor.Current = Cursors.WaitCursor

            Select Case e.Item.Name
                Case BarButtonProsthikiRandevou.Name
                    cmd = Nothing
                    cmd = New DevExpress.XtraScheduler.Commands.NewAppointmentCommand(SchedulerControl1)
                    cmd.Execute()
                Case BarButtonProvoliRandevou.Name
                    cmd = Nothing
                    cmd = New DevExpress.XtraScheduler.Commands.EditAppointmentQueryCommand(SchedulerControl1)
                    cmd.Execute()
                Case BarButtonDiagrafiRandevou.Name
                    cmd = Nothing
                    cmd = New DevExpress.XtraScheduler.Commands.DeleteAppointmentsQueryCommand(SchedulerControl1)
                    cmd.Execute()
                Case BarButtonProsthikiSimeiwsis.Name
                    Dim SimeiwsiKommati As DevExpress.XtraScheduler.Commands.NewAppointmentCommand
                    SimeiwsiKommati = Nothing
                    SimeiwsiKommati = New DevExpress.XtraScheduler.Commands.NewAppointmentCommand(SchedulerControl1)
                    ' The status is set just before Execute and cleared right after. This way only
                    ' the dialog opened by this command starts as a note.
                    NewAppointmetnKatastasi = modEnums.KatastasiRandevou.Simeiwsi
                    SimeiwsiKommati.Execute()
                    NewAppointmetnKatastasi = Nothing
                Case BarButtonProvoliAstheni.Name
                    Dim IDAstheni As String
                    IDAstheni = CType(SchedulerControl1.SelectedAppointments(0).CustomFields("IDASTHENI"), String)
                    LoadPatient(IDAstheni, True, False, Nothing)

            End Select

            If TypeOf e.Item.Tag Is cGeneralObject Then
                Dim Tag As cGeneralObject = DirectCast(e.Item.Tag, cGeneralObject)
                If Tag.Id = "-1" Then
                    LoadListAppointmentLabels(PubFrmMain)
                ElseIf Tag.Id = "-2" Then
                    For Each selectedAppointment As DevExpress.XtraScheduler.Appointment In SchedulerControl1.SelectedAppointments
                        selectedAppointment.CustomFields("LABELID") = DBNull.Value
                        selectedAppointment.CustomFields("LABEL_COLOR") = DBNull.Value
                        selectedAppointment.CustomFields("LABEL_NAME") = DBNull.Value
                    Next
                Else
                    For Each selectedAppointment As DevExpress.XtraScheduler.Appointment In SchedulerControl1.SelectedAppointments
                        selectedAppointment.CustomFields("LABELID") = Tag.GetIDAsInteger
                        selectedAppointment.CustomFields("LABEL_COLOR") = Me.DsAppointmentLabels1.APPOINTMENT_LABELS.FindByID(Tag.GetIDAsInteger).COLOR
                        selectedAppointment.CustomFields("LABEL_NAME") = Me.DsAppointmentLabels1.APPOINTMENT_LABELS.FindByID(Tag.GetIDAsInteger).NAME
                    Next
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Builds an HTML supertip for an appointment: a time range, the title in bold and the label.
    ''' Same-day appointments show times, all-day ones show dates, and the rest show both. Then come
    ''' the phone numbers in blue and, for linked appointments, the subject as notes.
    ''' </summary>
    Private Sub ToolTipControllerApt_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerShowEventArgs) Handles ToolTipControllerApt.BeforeShow
        Dim ti As DevExpress.Utils.ToolTipController = CType(sender, DevExpress.Utils.ToolTipController)
        Dim vi As DevExpress.XtraScheduler.Drawing.AppointmentViewInfo = TryCast(ti.ActiveObject, DevExpress.XtraScheduler.Drawing.AppointmentViewInfo)
        If vi Is Nothing OrElse vi.Appointment.CustomFields Is Nothing Then Return
        Dim tip As String
        Dim AptTitle As String

        Dim textNotes As String, tooltipTel As String
        textNotes = ""
        If ConvertDBNull(Of Integer)(vi.Appointment.CustomFields("IDASTHENI"), 0) > 0 Then
            AptTitle = CType(vi.Appointment.CustomFields("EPONIMO"), Object).ToString & " " & CType(vi.Appointment.CustomFields("ONOMA"), Object).ToString
            If vi.Appointment.Subject <> "" Then
                textNotes = "<br><br><u>" & rm.GetString("APT_NOTES") & "</u><br><i>" & vi.Appointment.Subject & "</i>"
            End If
        Else
            AptTitle = vi.Appointment.Subject
        End If
        Dim appointmentLabel As String
        appointmentLabel = ""
        If CType(vi.Appointment.CustomFields("LABEL_NAME"), Object) IsNot DBNull.Value AndAlso CType(vi.Appointment.CustomFields("LABEL_NAME"), Object) IsNot Nothing Then
            appointmentLabel = String.Format(" ({0})", CType(vi.Appointment.CustomFields("LABEL_NAME"), Object))
        End If
        Dim sTime As String
        sTime = ""
        If vi.Appointment.Start.Date = vi.Appointment.End.Date Then
            sTime = String.Format("[{0:t} - {1:t}] ", vi.Appointment.Start, vi.Appointment.End)
        ElseIf vi.Appointment.AllDay Then
            sTime = String.Format("[{0:d} - {1:d}] ", vi.Appointment.Start, vi.Appointment.End)
        Else
            sTime = String.Format("[{0:g} - {1:g}] ", vi.Appointment.Start, vi.Appointment.End)
        End If

        tip = String.Format("{0}<b>{1}</b>{2}", sTime, AptTitle, appointmentLabel)

        Dim tooltipTeoArr() As String = New String() _
        {ConvertDBNull(Of String)(vi.Appointment.CustomFields("PERTIL1"), ""), _
        ConvertDBNull(Of String)(vi.Appointment.CustomFields("PERTIL2"), ""), _
        ConvertDBNull(Of String)(vi.Appointment.CustomFields("PERTIL3"), ""), _
        ConvertDBNull(Of String)(vi.Appointment.CustomFields("PERTIL4"), "")}
        Dim TeoArr() As String = New String() _
     {ConvertDBNull(Of String)(vi.Appointment.CustomFields("TIL1"), ""), _
     ConvertDBNull(Of String)(vi.Appointment.CustomFields("TIL2"), ""), _
     ConvertDBNull(Of String)(vi.Appointment.CustomFields("TIL3"), ""), _
     ConvertDBNull(Of String)(vi.Appointment.CustomFields("TIL4"), "")}
        ' TIL and PERTIL values are paired position by position and joined with " , ". DBNull
        ' fields count as empty strings, so an appointment with no phones adds no blue line.
        tooltipTel = MakeSearatedString(TeoArr, tooltipTeoArr, "", " , ")
        textNotes = IIf(tooltipTel = "", "", "<br><color=blue>" & tooltipTel & "</color>").ToString & textNotes

        e.SuperTip = New DevExpress.Utils.SuperToolTip
        With e.SuperTip
            Call .Items.Add(tip & textNotes)
            .AllowHtmlText = DevExpress.Utils.DefaultBoolean.True
            .FixedTooltipWidth = False
            .MaxWidth = 1000
        End With

    End Sub

    ''' <summary>
    ''' The daily print style is limited to the current work time before the preview is built with
    ''' fixed page margins.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        CType(SchedulerControl1.PrintStyles(DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Daily), DevExpress.XtraScheduler.Printing.DailyPrintStyle).PrintTime = SchedulerControl1.DayView.WorkTime
        Dim printingSystem1 As New PrintingSystem()
        Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(printingSystem1)
        link1.Component = SchedulerControl1

        ' Set the printing page margins.
        link1.Margins = New System.Drawing.Printing.Margins(50, 50, 42, 42)
        ' Disable a warning in the design and print preview mode.
        link1.PrintingSystem.ShowMarginsWarning = False

        ' Generate the report in the Print Preview dialog.
        link1.CreateDocument()
        link1.ShowPreviewDialog()
    End Sub
    ''' <summary>
    ''' Only ends the interval during which results are discarded. Reloading waits for the next
    ''' fetch or refresh.
    ''' </summary>
    Private Sub tmrCancelAptDataLoad_Tick(sender As Object, e As EventArgs) Handles tmrCancelAptDataLoad.Tick
        tmrCancelAptDataLoad.Stop()
    End Sub

    ''' <summary>
    ''' After the providers are reordered, only the provider query is run again, on the calling
    ''' thread.
    ''' </summary>
    Private Sub CtlResourcesCheckedListBox1_ResourcesReordered(sender As Object, e As EventArgs) Handles CtlResourcesCheckedListBox1.ResourcesReordered
        LoadSchedulerData(enumSchedulerData.Resources, True, True)
    End Sub

    Private Sub BarButtonCalendarSync_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonCalendarSync.ItemClick
        SyncAppointmentsWithGoogleCalendar()
    End Sub
    ''' <summary>
    ''' The button is marked as sync pending (red caption) before a GoogleCalendarSyncWorker run is
    ''' queued for the next tick. If there is no service provider, only the caption changes.
    ''' </summary>
    Private Sub SyncAppointmentsWithGoogleCalendar()
        BarButtonCalendarSync.Caption = rm.GetString("SYNC_PENDING_GOOGLE_CALENDAR")
        BarButtonCalendarSync.Appearance.ForeColor = Color.Red
        If AsyncServiceProvider IsNot Nothing Then
            AsyncServiceProvider.RunOnNextTick(Of GoogleCalendarSyncWorker)()
        End If
    End Sub
#End Region
End Class
