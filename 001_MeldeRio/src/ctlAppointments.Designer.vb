<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlAppointments
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlAppointments))
        Dim DailyPrintStyle1 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim TriFoldPrintStyle1 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle()
        Dim WeeklyPrintStyle1 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle()
        Dim MonthlyPrintStyle1 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle()
        Dim CalendarDetailsPrintStyle1 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle()
        Dim MemoPrintStyle1 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.SplitContainerScheduler = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ViewSelectorBar1 = New DevExpress.XtraScheduler.UI.ViewSelectorBar()
        Me.ViewSelectorItem1 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
        Me.ViewSelectorItem2 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
        Me.ViewSelectorItem3 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
        Me.ViewSelectorItem4 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
        Me.ViewSelectorItem5 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.ViewNavigatorBar1 = New DevExpress.XtraScheduler.UI.ViewNavigatorBar()
        Me.ViewNavigatorBackwardItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorBackwardItem()
        Me.ViewNavigatorForwardItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorForwardItem()
        Me.ViewNavigatorZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorZoomInItem()
        Me.ViewNavigatorZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorZoomOutItem()
        Me.ViewNavigatorTodayItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorTodayItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonCalendarSync = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonEortologio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonLoadingData = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonProsthikiRandevou = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonProvoliRandevou = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDiagrafiRandevou = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonProsthikiSimeiwsis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonProvoliAstheni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarListItem1 = New DevExpress.XtraBars.BarListItem()
        Me.BarSubItemLabel = New DevExpress.XtraBars.BarSubItem()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.DsAppointments1 = New MainWrk.dsAppointments()
        Me.DsProviders1 = New MainWrk.dsProviders()
        Me.ToolTipControllerApt = New DevExpress.Utils.ToolTipController(Me.components)
        Me.SplitContainerDateNavAndRes = New DevExpress.XtraEditors.SplitContainerControl()
        Me.CtlDateNavigator1 = New MeldeRio.ctlDateNavigator()
        Me.CtlResourcesCheckedListBox1 = New MeldeRio.ctlResourcesCheckedListBox()
        Me.PanelAsthenisTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOptions = New DevExpress.XtraEditors.SimpleButton()
        Me.txtProepilegmenosAsthenis = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PopupMenuAppointments = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.ViewSelector1 = New DevExpress.XtraScheduler.UI.ViewSelector(Me.components)
        Me.ViewNavigator1 = New DevExpress.XtraScheduler.UI.ViewNavigator(Me.components)
        Me.AppointmentS_FIREBIRD_TableAdapter1 = New MainWrk.dsAppointmentsTableAdapters.APPOINTMENTS_FIREBIRD_TableAdapter()
        Me.tmrCancelAptDataLoad = New System.Windows.Forms.Timer(Me.components)
        Me.Providers_FIREBIRD_TableAdapter1 = New MainWrk.dsProvidersTableAdapters.PROVIDERSTableAdapter()
        Me.DsAppointmentLabels1 = New MainWrk.dsAppointmentLabels()
        CType(Me.SplitContainerScheduler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerScheduler.SuspendLayout()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsAppointments1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsProviders1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerDateNavAndRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerDateNavAndRes.SuspendLayout()
        CType(Me.CtlDateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAsthenisTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAsthenisTop.SuspendLayout()
        CType(Me.txtProepilegmenosAsthenis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewSelector1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsAppointmentLabels1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerScheduler
        '
        Me.SplitContainerScheduler.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        resources.ApplyResources(Me.SplitContainerScheduler, "SplitContainerScheduler")
        Me.SplitContainerScheduler.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerScheduler.Name = "SplitContainerScheduler"
        '
        'SplitContainerScheduler.Panel1
        '
        Me.SplitContainerScheduler.Panel1.Controls.Add(Me.SchedulerControl1)
        resources.ApplyResources(Me.SplitContainerScheduler.Panel1, "SplitContainerScheduler.Panel1")
        '
        'SplitContainerScheduler.Panel2
        '
        Me.SplitContainerScheduler.Panel2.Controls.Add(Me.SplitContainerDateNavAndRes)
        resources.ApplyResources(Me.SplitContainerScheduler.Panel2, "SplitContainerScheduler.Panel2")
        Me.SplitContainerScheduler.SplitterPosition = 182
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        resources.ApplyResources(Me.SchedulerControl1, "SchedulerControl1")
        Me.SchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.SchedulerControl1.MenuManager = Me.BarManager1
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsBehavior.RecurrentAppointmentDeleteAction = DevExpress.XtraScheduler.RecurrentAppointmentAction.Ask
        Me.SchedulerControl1.OptionsBehavior.RecurrentAppointmentEditAction = DevExpress.XtraScheduler.RecurrentAppointmentAction.Occurrence
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsLayout.LayoutVersion = "13.5"
        Me.SchedulerControl1.OptionsView.ToolTipVisibility = DevExpress.XtraScheduler.ToolTipVisibility.Always
        DailyPrintStyle1.AppointmentFont = New System.Drawing.Font("Times New Roman", 8.0!)
        DailyPrintStyle1.CalendarHeaderVisible = False
        DailyPrintStyle1.HeadingsFont = New System.Drawing.Font("Times New Roman", 8.0!)
        DailyPrintStyle1.PrintAllAppointments = False
        DailyPrintStyle1.ResourceOptions.ResourcesKind = DevExpress.XtraScheduler.Printing.ResourcesKind.Visible
        DailyPrintStyle1.UseActiveViewTimeScale = True
        WeeklyPrintStyle1.AppointmentFont = New System.Drawing.Font("Times New Roman", 9.0!)
        WeeklyPrintStyle1.PrintAllAppointments = False
        WeeklyPrintStyle1.ResourceOptions.ResourcesKind = DevExpress.XtraScheduler.Printing.ResourcesKind.Visible
        WeeklyPrintStyle1.UseActiveViewTimeScale = True
        MonthlyPrintStyle1.AppointmentFont = New System.Drawing.Font("Times New Roman", 6.0!)
        MonthlyPrintStyle1.HeadingsFont = New System.Drawing.Font("Times New Roman", 9.0!)
        MonthlyPrintStyle1.ResourceOptions.ResourcesKind = DevExpress.XtraScheduler.Printing.ResourcesKind.Visible
        TriFoldPrintStyle1.ResourceOptions.ResourcesKind = DevExpress.XtraScheduler.Printing.ResourcesKind.Visible
        Me.SchedulerControl1.PrintStyles.Add(DailyPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(WeeklyPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(MonthlyPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(TriFoldPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(CalendarDetailsPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(MemoPrintStyle1)
        Me.SchedulerControl1.Start = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.SchedulerControl1.Storage = Me.SchedulerStorage1
        Me.SchedulerControl1.ToolTipController = Me.ToolTipControllerApt
        TimeRuler1.TimeZone.DaylightBias = System.TimeSpan.Parse("-01:00:00")
        TimeRuler1.TimeZone.DaylightDate = New Date(1, 3, 5, 3, 0, 0, 0)
        TimeRuler1.TimeZone.DaylightZoneName = resources.GetString("resource.DaylightZoneName")
        TimeRuler1.TimeZone.DisplayName = resources.GetString("resource.DisplayName")
        TimeRuler1.TimeZone.StandardDate = New Date(1, 10, 5, 4, 0, 0, 0)
        TimeRuler1.TimeZone.StandardZoneName = resources.GetString("resource.StandardZoneName")
        TimeRuler1.TimeZone.UtcOffset = System.TimeSpan.Parse("02:00:00")
        TimeRuler1.UseClientTimeZone = False
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        TimeRuler2.TimeZone.DaylightBias = System.TimeSpan.Parse("-01:00:00")
        TimeRuler2.TimeZone.DaylightDate = New Date(1, 3, 5, 3, 0, 0, 0)
        TimeRuler2.TimeZone.DaylightZoneName = resources.GetString("resource.DaylightZoneName1")
        TimeRuler2.TimeZone.DisplayName = resources.GetString("resource.DisplayName1")
        TimeRuler2.TimeZone.StandardDate = New Date(1, 10, 5, 4, 0, 0, 0)
        TimeRuler2.TimeZone.StandardZoneName = resources.GetString("resource.StandardZoneName1")
        TimeRuler2.TimeZone.UtcOffset = System.TimeSpan.Parse("02:00:00")
        TimeRuler2.UseClientTimeZone = False
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ViewSelectorBar1, Me.ViewNavigatorBar1, Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewSelectorItem1, Me.ViewSelectorItem2, Me.ViewSelectorItem3, Me.ViewSelectorItem4, Me.ViewSelectorItem5, Me.ViewNavigatorBackwardItem1, Me.ViewNavigatorForwardItem1, Me.ViewNavigatorTodayItem1, Me.ViewNavigatorZoomInItem1, Me.ViewNavigatorZoomOutItem1, Me.BarButtonEortologio, Me.BarButtonProsthikiRandevou, Me.BarButtonProvoliRandevou, Me.BarButtonDiagrafiRandevou, Me.BarButtonProsthikiSimeiwsis, Me.BarButtonProvoliAstheni, Me.BarButtonLoadingData, Me.BarListItem1, Me.BarSubItemLabel, Me.BarButtonCalendarSync})
        Me.BarManager1.MaxItemId = 20
        Me.BarManager1.StatusBar = Me.Bar1
        '
        'ViewSelectorBar1
        '
        Me.ViewSelectorBar1.DockCol = 0
        Me.ViewSelectorBar1.DockRow = 0
        Me.ViewSelectorBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.ViewSelectorBar1.FloatLocation = New System.Drawing.Point(237, 240)
        Me.ViewSelectorBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSelectorItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSelectorItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSelectorItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSelectorItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSelectorItem5)})
        Me.ViewSelectorBar1.Offset = 1
        Me.ViewSelectorBar1.OptionsBar.AllowQuickCustomization = False
        Me.ViewSelectorBar1.OptionsBar.DrawDragBorder = False
        Me.ViewSelectorBar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        '
        'ViewSelectorItem1
        '
        Me.ViewSelectorItem1.Glyph = CType(resources.GetObject("ViewSelectorItem1.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem1.GroupIndex = 1
        Me.ViewSelectorItem1.Id = 0
        Me.ViewSelectorItem1.LargeGlyph = CType(resources.GetObject("ViewSelectorItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem1.Name = "ViewSelectorItem1"
        Me.ViewSelectorItem1.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
        '
        'ViewSelectorItem2
        '
        Me.ViewSelectorItem2.Checked = True
        Me.ViewSelectorItem2.Glyph = CType(resources.GetObject("ViewSelectorItem2.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem2.GroupIndex = 1
        Me.ViewSelectorItem2.Id = 1
        Me.ViewSelectorItem2.LargeGlyph = CType(resources.GetObject("ViewSelectorItem2.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem2.Name = "ViewSelectorItem2"
        Me.ViewSelectorItem2.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        '
        'ViewSelectorItem3
        '
        Me.ViewSelectorItem3.Glyph = CType(resources.GetObject("ViewSelectorItem3.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem3.GroupIndex = 1
        Me.ViewSelectorItem3.Id = 2
        Me.ViewSelectorItem3.LargeGlyph = CType(resources.GetObject("ViewSelectorItem3.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem3.Name = "ViewSelectorItem3"
        Me.ViewSelectorItem3.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
        '
        'ViewSelectorItem4
        '
        Me.ViewSelectorItem4.Glyph = CType(resources.GetObject("ViewSelectorItem4.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem4.GroupIndex = 1
        Me.ViewSelectorItem4.Id = 3
        Me.ViewSelectorItem4.LargeGlyph = CType(resources.GetObject("ViewSelectorItem4.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem4.Name = "ViewSelectorItem4"
        Me.ViewSelectorItem4.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Week
        '
        'ViewSelectorItem5
        '
        Me.ViewSelectorItem5.Glyph = CType(resources.GetObject("ViewSelectorItem5.Glyph"), System.Drawing.Image)
        Me.ViewSelectorItem5.GroupIndex = 1
        Me.ViewSelectorItem5.Id = 4
        Me.ViewSelectorItem5.LargeGlyph = CType(resources.GetObject("ViewSelectorItem5.LargeGlyph"), System.Drawing.Image)
        Me.ViewSelectorItem5.Name = "ViewSelectorItem5"
        Me.ViewSelectorItem5.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
        '
        'StandaloneBarDockControl1
        '
        resources.ApplyResources(Me.StandaloneBarDockControl1, "StandaloneBarDockControl1")
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        '
        'ViewNavigatorBar1
        '
        Me.ViewNavigatorBar1.DockCol = 1
        Me.ViewNavigatorBar1.DockRow = 0
        Me.ViewNavigatorBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.ViewNavigatorBar1.FloatLocation = New System.Drawing.Point(464, 265)
        Me.ViewNavigatorBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewNavigatorBackwardItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewNavigatorForwardItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewNavigatorZoomInItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewNavigatorZoomOutItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewNavigatorTodayItem1)})
        Me.ViewNavigatorBar1.Offset = 1
        Me.ViewNavigatorBar1.OptionsBar.AllowQuickCustomization = False
        Me.ViewNavigatorBar1.OptionsBar.DrawDragBorder = False
        Me.ViewNavigatorBar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        '
        'ViewNavigatorBackwardItem1
        '
        Me.ViewNavigatorBackwardItem1.Glyph = CType(resources.GetObject("ViewNavigatorBackwardItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorBackwardItem1.GroupIndex = 1
        Me.ViewNavigatorBackwardItem1.Id = 5
        Me.ViewNavigatorBackwardItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorBackwardItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorBackwardItem1.Name = "ViewNavigatorBackwardItem1"
        '
        'ViewNavigatorForwardItem1
        '
        Me.ViewNavigatorForwardItem1.Glyph = CType(resources.GetObject("ViewNavigatorForwardItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorForwardItem1.GroupIndex = 1
        Me.ViewNavigatorForwardItem1.Id = 6
        Me.ViewNavigatorForwardItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorForwardItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorForwardItem1.Name = "ViewNavigatorForwardItem1"
        '
        'ViewNavigatorZoomInItem1
        '
        Me.ViewNavigatorZoomInItem1.Glyph = CType(resources.GetObject("ViewNavigatorZoomInItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomInItem1.GroupIndex = 1
        Me.ViewNavigatorZoomInItem1.Id = 8
        Me.ViewNavigatorZoomInItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorZoomInItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomInItem1.Name = "ViewNavigatorZoomInItem1"
        '
        'ViewNavigatorZoomOutItem1
        '
        Me.ViewNavigatorZoomOutItem1.Glyph = CType(resources.GetObject("ViewNavigatorZoomOutItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomOutItem1.GroupIndex = 1
        Me.ViewNavigatorZoomOutItem1.Id = 9
        Me.ViewNavigatorZoomOutItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorZoomOutItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomOutItem1.Name = "ViewNavigatorZoomOutItem1"
        '
        'ViewNavigatorTodayItem1
        '
        Me.ViewNavigatorTodayItem1.Glyph = CType(resources.GetObject("ViewNavigatorTodayItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorTodayItem1.GroupIndex = 1
        Me.ViewNavigatorTodayItem1.Id = 7
        Me.ViewNavigatorTodayItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorTodayItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorTodayItem1.Name = "ViewNavigatorTodayItem1"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 4"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonCalendarSync, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonEortologio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonLoadingData)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar1, "Bar1")
        '
        'BarButtonCalendarSync
        '
        Me.BarButtonCalendarSync.Appearance.ForeColor = CType(resources.GetObject("BarButtonCalendarSync.Appearance.ForeColor"), System.Drawing.Color)
        Me.BarButtonCalendarSync.Appearance.Options.UseForeColor = True
        Me.BarButtonCalendarSync.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        resources.ApplyResources(Me.BarButtonCalendarSync, "BarButtonCalendarSync")
        Me.BarButtonCalendarSync.Id = 19
        Me.BarButtonCalendarSync.Name = "BarButtonCalendarSync"
        '
        'BarButtonEortologio
        '
        Me.BarButtonEortologio.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        resources.ApplyResources(Me.BarButtonEortologio, "BarButtonEortologio")
        Me.BarButtonEortologio.Id = 10
        Me.BarButtonEortologio.Name = "BarButtonEortologio"
        '
        'BarButtonLoadingData
        '
        Me.BarButtonLoadingData.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        resources.ApplyResources(Me.BarButtonLoadingData, "BarButtonLoadingData")
        Me.BarButtonLoadingData.Id = 16
        Me.BarButtonLoadingData.Name = "BarButtonLoadingData"
        Me.BarButtonLoadingData.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        '
        'BarButtonProsthikiRandevou
        '
        resources.ApplyResources(Me.BarButtonProsthikiRandevou, "BarButtonProsthikiRandevou")
        Me.BarButtonProsthikiRandevou.Id = 11
        Me.BarButtonProsthikiRandevou.Name = "BarButtonProsthikiRandevou"
        '
        'BarButtonProvoliRandevou
        '
        resources.ApplyResources(Me.BarButtonProvoliRandevou, "BarButtonProvoliRandevou")
        Me.BarButtonProvoliRandevou.Id = 12
        Me.BarButtonProvoliRandevou.Name = "BarButtonProvoliRandevou"
        '
        'BarButtonDiagrafiRandevou
        '
        resources.ApplyResources(Me.BarButtonDiagrafiRandevou, "BarButtonDiagrafiRandevou")
        Me.BarButtonDiagrafiRandevou.Id = 13
        Me.BarButtonDiagrafiRandevou.Name = "BarButtonDiagrafiRandevou"
        '
        'BarButtonProsthikiSimeiwsis
        '
        resources.ApplyResources(Me.BarButtonProsthikiSimeiwsis, "BarButtonProsthikiSimeiwsis")
        Me.BarButtonProsthikiSimeiwsis.Id = 14
        Me.BarButtonProsthikiSimeiwsis.Name = "BarButtonProsthikiSimeiwsis"
        '
        'BarButtonProvoliAstheni
        '
        resources.ApplyResources(Me.BarButtonProvoliAstheni, "BarButtonProvoliAstheni")
        Me.BarButtonProvoliAstheni.Id = 15
        Me.BarButtonProvoliAstheni.Name = "BarButtonProvoliAstheni"
        '
        'BarListItem1
        '
        resources.ApplyResources(Me.BarListItem1, "BarListItem1")
        Me.BarListItem1.Id = 17
        Me.BarListItem1.Name = "BarListItem1"
        '
        'BarSubItemLabel
        '
        resources.ApplyResources(Me.BarSubItemLabel, "BarSubItemLabel")
        Me.BarSubItemLabel.Id = 18
        Me.BarSubItemLabel.Name = "BarSubItemLabel"
        '
        'SchedulerStorage1
        '
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("ID", "ID"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("IDASTHENI", "IDASTHENI"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("KATASTASI", "KATASTASI"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("AUTODELETE", "AUTODELETE"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("AUTOKATASTASI", "AUTOKATASTASI"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("CREATIONTIME", "CREATIONTIME"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("LASTMODIFICATIONTIME", "LASTMODIFICATIONTIME"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("TIL1", "TIL1"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("TIL2", "TIL2"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("TIL3", "TIL3"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("TIL4", "TIL4"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("PERTIL1", "PERTIL1"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("PERTIL2", "PERTIL2"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("PERTIL3", "PERTIL3"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("PERTIL4", "PERTIL4"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("EPONIMO", "EPONIMO"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("ONOMA", "ONOMA"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("PATRONIMO", "PATRONIMO"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("OPERATORYID", "OPERATORYID"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("PROVIDERID", "PROVIDERID"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("LABELID", "LABELID"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("LABEL_COLOR", "LABEL_COLOR"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("LABEL_NAME", "LABEL_NAME"))
        Me.SchedulerStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("AR_VIVLIOU_ASTHENWN", "AR_VIVLIOU_ASTHENWN"))
        Me.SchedulerStorage1.Appointments.DataMember = "APPOINTMENTS_FIREBIRD"
        Me.SchedulerStorage1.Appointments.DataSource = Me.DsAppointments1
        Me.SchedulerStorage1.Appointments.Mappings.AllDay = "ALLDAY"
        Me.SchedulerStorage1.Appointments.Mappings.End = "LIKSI"
        Me.SchedulerStorage1.Appointments.Mappings.ResourceId = "RESOURCE_IDS"
        Me.SchedulerStorage1.Appointments.Mappings.Start = "ENARKSI"
        Me.SchedulerStorage1.Appointments.Mappings.Subject = "SIMIOSEIS"
        Me.SchedulerStorage1.Resources.ColorSaving = DevExpress.XtraScheduler.ColorSavingType.ArgbColor
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("ABBREVIATION", "ABBREVIATION"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHMONDAY", "CHMONDAY"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHDEFAULT", "CHDEFAULT"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHFRIDAY", "CHFRIDAY"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHHIDE", "CHHIDE"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHSATURDAY", "CHSATURDAY"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHSUNDAY", "CHSUNDAY"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHTHURSDAY", "CHTHURSDAY"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHTUESDAY", "CHTUESDAY"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("CHWEDNESDAY", "CHWEDNESDAY"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("LISTPOSITION", "LISTPOSITION"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("NOTES", "NOTES"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("PROVIDERTYPE", "PROVIDERTYPE"))
        Me.SchedulerStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("APPOINTMENTCOLOR", "APPOINTMENTCOLOR"))
        Me.SchedulerStorage1.Resources.DataMember = "Providers"
        Me.SchedulerStorage1.Resources.DataSource = Me.DsProviders1
        Me.SchedulerStorage1.Resources.Mappings.Caption = "NAME"
        Me.SchedulerStorage1.Resources.Mappings.Id = "ID"
        '
        'DsAppointments1
        '
        Me.DsAppointments1.DataSetName = "dsAppointments"
        Me.DsAppointments1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsProviders1
        '
        Me.DsProviders1.DataSetName = "dsProviders"
        Me.DsProviders1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolTipControllerApt
        '
        Me.ToolTipControllerApt.AllowHtmlText = True
        Me.ToolTipControllerApt.AutoPopDelay = 600000
        Me.ToolTipControllerApt.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'SplitContainerDateNavAndRes
        '
        Me.SplitContainerDateNavAndRes.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        resources.ApplyResources(Me.SplitContainerDateNavAndRes, "SplitContainerDateNavAndRes")
        Me.SplitContainerDateNavAndRes.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerDateNavAndRes.Horizontal = False
        Me.SplitContainerDateNavAndRes.Name = "SplitContainerDateNavAndRes"
        '
        'SplitContainerDateNavAndRes.Panel1
        '
        Me.SplitContainerDateNavAndRes.Panel1.Controls.Add(Me.CtlDateNavigator1)
        resources.ApplyResources(Me.SplitContainerDateNavAndRes.Panel1, "SplitContainerDateNavAndRes.Panel1")
        '
        'SplitContainerDateNavAndRes.Panel2
        '
        Me.SplitContainerDateNavAndRes.Panel2.Controls.Add(Me.CtlResourcesCheckedListBox1)
        resources.ApplyResources(Me.SplitContainerDateNavAndRes.Panel2, "SplitContainerDateNavAndRes.Panel2")
        Me.SplitContainerDateNavAndRes.SplitterPosition = 61
        '
        'CtlDateNavigator1
        '
        resources.ApplyResources(Me.CtlDateNavigator1, "CtlDateNavigator1")
        Me.CtlDateNavigator1.HotDate = Nothing
        Me.CtlDateNavigator1.Name = "CtlDateNavigator1"
        Me.CtlDateNavigator1.SchedulerControl = Me.SchedulerControl1
        '
        'CtlResourcesCheckedListBox1
        '
        resources.ApplyResources(Me.CtlResourcesCheckedListBox1, "CtlResourcesCheckedListBox1")
        Me.CtlResourcesCheckedListBox1.Name = "CtlResourcesCheckedListBox1"
        '
        'CtlResourcesCheckedListBox1.ResourcesCheckedListBox
        '
        Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox.Dock = CType(resources.GetObject("resource.Dock"), System.Windows.Forms.DockStyle)
        Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox.Location = CType(resources.GetObject("resource.Location"), System.Drawing.Point)
        Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox.Name = "ResourcesCheckedListBoxControl1"
        Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox.SchedulerControl = Me.SchedulerControl1
        Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox.Size = CType(resources.GetObject("resource.Size"), System.Drawing.Size)
        Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox.TabIndex = CType(resources.GetObject("resource.TabIndex"), Integer)
        '
        'PanelAsthenisTop
        '
        Me.PanelAsthenisTop.Controls.Add(Me.btnPrint)
        Me.PanelAsthenisTop.Controls.Add(Me.btnRefresh)
        Me.PanelAsthenisTop.Controls.Add(Me.btnOptions)
        Me.PanelAsthenisTop.Controls.Add(Me.txtProepilegmenosAsthenis)
        Me.PanelAsthenisTop.Controls.Add(Me.LabelControl1)
        resources.ApplyResources(Me.PanelAsthenisTop, "PanelAsthenisTop")
        Me.PanelAsthenisTop.Name = "PanelAsthenisTop"
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Image = My.Resources.Resources.printer_16x16
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPrint.Name = "btnPrint"
        '
        'btnRefresh
        '
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Image = My.Resources.Resources.Refresh_16x16
        Me.btnRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnOptions
        '
        resources.ApplyResources(Me.btnOptions, "btnOptions")
        Me.btnOptions.Name = "btnOptions"
        '
        'txtProepilegmenosAsthenis
        '
        resources.ApplyResources(Me.txtProepilegmenosAsthenis, "txtProepilegmenosAsthenis")
        Me.txtProepilegmenosAsthenis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtProepilegmenosAsthenis.Name = "txtProepilegmenosAsthenis"
        Me.txtProepilegmenosAsthenis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons1"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons2"), Integer), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons3"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons4"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons5"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons8"), resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons9"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons11"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons12"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons13"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons14"), Integer), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons15"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons16"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons17"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons18"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons19"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons20"), resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons21"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons22"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons23"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons24"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons25"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons26"), Integer), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons27"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons28"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons29"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons30"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons31"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons32"), resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons33"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons34"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons35"), Boolean))})
        Me.txtProepilegmenosAsthenis.Properties.ReadOnly = True
        Me.txtProepilegmenosAsthenis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'LabelControl1
        '
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'PopupMenuAppointments
        '
        Me.PopupMenuAppointments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonProsthikiRandevou), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonProvoliRandevou), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonDiagrafiRandevou), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonProsthikiSimeiwsis, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemLabel, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonProvoliAstheni, True)})
        Me.PopupMenuAppointments.Manager = Me.BarManager1
        Me.PopupMenuAppointments.Name = "PopupMenuAppointments"
        '
        'ViewSelector1
        '
        Me.ViewSelector1.BarManager = Me.BarManager1
        Me.ViewSelector1.SchedulerControl = Me.SchedulerControl1
        '
        'ViewNavigator1
        '
        Me.ViewNavigator1.BarManager = Me.BarManager1
        Me.ViewNavigator1.SchedulerControl = Me.SchedulerControl1
        '
        'AppointmentS_FIREBIRD_TableAdapter1
        '
        Me.AppointmentS_FIREBIRD_TableAdapter1.ClearBeforeFill = True
        '
        'tmrCancelAptDataLoad
        '
        Me.tmrCancelAptDataLoad.Interval = 5000
        '
        'Providers_FIREBIRD_TableAdapter1
        '
        Me.Providers_FIREBIRD_TableAdapter1.ClearBeforeFill = True
        '
        'DsAppointmentLabels1
        '
        Me.DsAppointmentLabels1.DataSetName = "dsAppointmentLabels"
        Me.DsAppointmentLabels1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ctlAppointments
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerScheduler)
        Me.Controls.Add(Me.StandaloneBarDockControl1)
        Me.Controls.Add(Me.PanelAsthenisTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ctlAppointments"
        CType(Me.SplitContainerScheduler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerScheduler.ResumeLayout(False)
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsAppointments1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsProviders1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerDateNavAndRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerDateNavAndRes.ResumeLayout(False)
        CType(Me.CtlDateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtlResourcesCheckedListBox1.ResourcesCheckedListBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAsthenisTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAsthenisTop.ResumeLayout(False)
        Me.PanelAsthenisTop.PerformLayout()
        CType(Me.txtProepilegmenosAsthenis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewSelector1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsAppointmentLabels1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelAsthenisTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents ViewSelectorBar1 As DevExpress.XtraScheduler.UI.ViewSelectorBar
    Friend WithEvents ViewSelectorItem1 As DevExpress.XtraScheduler.UI.ViewSelectorItem
    Friend WithEvents ViewSelectorItem2 As DevExpress.XtraScheduler.UI.ViewSelectorItem
    Friend WithEvents ViewSelectorItem3 As DevExpress.XtraScheduler.UI.ViewSelectorItem
    Friend WithEvents ViewSelectorItem4 As DevExpress.XtraScheduler.UI.ViewSelectorItem
    Friend WithEvents ViewSelectorItem5 As DevExpress.XtraScheduler.UI.ViewSelectorItem
    Friend WithEvents ViewNavigatorBar1 As DevExpress.XtraScheduler.UI.ViewNavigatorBar
    Friend WithEvents ViewNavigatorBackwardItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorBackwardItem
    Friend WithEvents ViewNavigatorForwardItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorForwardItem
    Friend WithEvents ViewNavigatorTodayItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorTodayItem
    Friend WithEvents ViewNavigatorZoomInItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorZoomInItem
    Friend WithEvents ViewNavigatorZoomOutItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorZoomOutItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ViewSelector1 As DevExpress.XtraScheduler.UI.ViewSelector
    Friend WithEvents ViewNavigator1 As DevExpress.XtraScheduler.UI.ViewNavigator
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProepilegmenosAsthenis As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnOptions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonEortologio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DsProviders1 As MainWrk.dsProviders
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplitContainerScheduler As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents CtlResourcesCheckedListBox1 As ctlResourcesCheckedListBox
    Friend WithEvents SplitContainerDateNavAndRes As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents DsAppointments1 As MainWrk.dsAppointments
    Friend WithEvents AppointmentS_FIREBIRD_TableAdapter1 As MainWrk.dsAppointmentsTableAdapters.APPOINTMENTS_FIREBIRD_TableAdapter
    Friend WithEvents PopupMenuAppointments As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonProsthikiRandevou As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonProvoliRandevou As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonDiagrafiRandevou As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonProsthikiSimeiwsis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonProvoliAstheni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolTipControllerApt As DevExpress.Utils.ToolTipController
    Friend WithEvents BarButtonLoadingData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmrCancelAptDataLoad As System.Windows.Forms.Timer
    Friend WithEvents Providers_FIREBIRD_TableAdapter1 As MainWrk.dsProvidersTableAdapters.PROVIDERSTableAdapter
    Friend WithEvents CtlDateNavigator1 As MeldeRio.ctlDateNavigator
    Friend WithEvents DsAppointmentLabels1 As MainWrk.dsAppointmentLabels
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
    Friend WithEvents BarSubItemLabel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonCalendarSync As DevExpress.XtraBars.BarButtonItem
End Class
