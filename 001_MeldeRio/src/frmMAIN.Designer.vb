Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BarStatistika_Randevou_Asthenwn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTools As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckNewVersion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarRithmiseisSyzitisewn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSyndesiSyzitiseis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarWindow As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarOrizontiaParathesi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarKatakorifiParathesi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEpikalipsi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMinimizeAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarNormalAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCloseAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMdiChildrenListItem1 As DevExpress.XtraBars.BarMdiChildrenListItem
    Friend WithEvents BarHelp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPeriexomenaEvretirio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMeldeRioStoWeb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDentalWiki As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTool2 As DevExpress.XtraBars.Bar
    Friend WithEvents IRCTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrChatBlinker As System.Windows.Forms.Timer
    Friend WithEvents CheckRandevouTimer As System.Windows.Forms.Timer
    Friend WithEvents BarEpiloges As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageList16x16 As System.Windows.Forms.ImageList
    Friend WithEvents BarExportData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProviders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLinkContainerItem1 As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BarToolbarsListItem1 As DevExpress.XtraBars.BarToolbarsListItem
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
    Friend WithEvents BarImagesAndScan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTool3 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSelectedPatient As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryBarSelectedPatient As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents DefaultLookAndFeelGlobal As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents BarSubscriptionActivate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBuyNow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaOdontiatrikesErgasiesSynola As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaAsfalistikwnTameiwnSynolla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarRenewSubscription As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMailMerge As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tmrCheckForUpdates As System.Windows.Forms.Timer
    Friend WithEvents BarAnaforaProteinomenoSxedioTHerapeias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAppointmentLabels As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTreatmentCategories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarContacts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEsodaEksoda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUserPermissions As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaErgasiwnAnaIatro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarInvoices As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents hideContainerBottom As DevExpress.XtraBars.Docking.AutoHideContainer
    Public WithEvents IRC As Network.cIRCEvents
    Friend WithEvents BarMenuArxeio As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMenuAstheneis As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMenuRandevou As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMenuOikonomika As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMenuListes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMenuAnafores As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarStatistics As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMenuRithmiseis As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarBackup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarRestore As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCompact As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPatients As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAppointments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarRecalls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEortologio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOdontiatrikesErgasies As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAsfalistikoiForeis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarFarmaka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPromitheftes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOdontotexnites As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaListaAsthenwn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaListaAsthenwnLogariasmwn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaListAstheneisXrewseisPlirwmes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaListAstheneisRandevou As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaListAstheneisRandevouGroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaProsarmosimi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaPistopOdontolEksetasis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAnaforaGnomatefsi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStatistika_Logariasmwn_Asthenwn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPlirofories_Iatriou As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockSyzitiseis As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents RichBaseStatusMonitor As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarTool2 = New DevExpress.XtraBars.Bar()
        Me.BarTool3 = New DevExpress.XtraBars.Bar()
        Me.BarMenuArxeio = New DevExpress.XtraBars.BarSubItem()
        Me.BarMenuAstheneis = New DevExpress.XtraBars.BarSubItem()
        Me.BarMenuRandevou = New DevExpress.XtraBars.BarSubItem()
        Me.BarMenuOikonomika = New DevExpress.XtraBars.BarSubItem()
        Me.BarMenuListes = New DevExpress.XtraBars.BarSubItem()
        Me.BarMenuAnafores = New DevExpress.XtraBars.BarSubItem()
        Me.BarStatistics = New DevExpress.XtraBars.BarSubItem()
        Me.BarTools = New DevExpress.XtraBars.BarSubItem()
        Me.BarMenuRithmiseis = New DevExpress.XtraBars.BarSubItem()
        Me.BarWindow = New DevExpress.XtraBars.BarSubItem()
        Me.BarHelp = New DevExpress.XtraBars.BarSubItem()
        Me.BarBackup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarRestore = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCompact = New DevExpress.XtraBars.BarButtonItem()
        Me.BarExportData = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMailMerge = New DevExpress.XtraBars.BarButtonItem()
        Me.BarExit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPatients = New DevExpress.XtraBars.BarButtonItem()
        Me.BarImagesAndScan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAppointments = New DevExpress.XtraBars.BarButtonItem()
        Me.BarRecalls = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAppointmentLabels = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEortologio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEsodaEksoda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarInvoices = New DevExpress.XtraBars.BarButtonItem()
        Me.BarContacts = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOdontiatrikesErgasies = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTreatmentCategories = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAsfalistikoiForeis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFarmaka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPromitheftes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOdontotexnites = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaListaAsthenwn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaListaAsthenwnLogariasmwn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaListAstheneisXrewseisPlirwmes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaListAstheneisRandevou = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaListAstheneisRandevouGroup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaAsfalistikwnTameiwnSynolla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaOdontiatrikesErgasiesSynola = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaErgasiwnAnaIatro = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaProteinomenoSxedioTHerapeias = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaProsarmosimi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaPistopOdontolEksetasis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAnaforaGnomatefsi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStatistika_Randevou_Asthenwn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStatistika_Logariasmwn_Asthenwn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckNewVersion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSyndesiSyzitiseis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarRithmiseisSyzitisewn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEpiloges = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPlirofories_Iatriou = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUserPermissions = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOrizontiaParathesi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarKatakorifiParathesi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEpikalipsi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMinimizeAll = New DevExpress.XtraBars.BarButtonItem()
        Me.BarNormalAll = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCloseAll = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMdiChildrenListItem1 = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.BarPeriexomenaEvretirio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMeldeRioStoWeb = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDentalWiki = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubscriptionActivate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBuyNow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarRenewSubscription = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSelectedPatient = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryBarSelectedPatient = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockSyzitiseis = New DevExpress.XtraBars.Docking.DockPanel()
        Me.UltraTabIRC = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.RichBaseStatusMonitor = New System.Windows.Forms.RichTextBox()
        Me.txtChanBaseMsg = New System.Windows.Forms.TextBox()
        Me.btnStatusDisconnect = New System.Windows.Forms.Button()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.DefaultLookAndFeelGlobal = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ImageList16x16 = New System.Windows.Forms.ImageList(Me.components)
        Me.CheckRandevouTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheckForUpdates = New System.Windows.Forms.Timer(Me.components)
        Me.IRCTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrChatBlinker = New System.Windows.Forms.Timer(Me.components)
        Me.IRC = New Network.cIRCEvents()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryBarSelectedPatient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockSyzitiseis.SuspendLayout()
        Me.UltraTabIRC.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarTool2, Me.BarTool3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MainMenu = Me.BarTool2
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarMenuArxeio, Me.BarMenuAstheneis, Me.BarMenuRandevou, Me.BarMenuOikonomika, Me.BarMenuListes, Me.BarMenuAnafores, Me.BarStatistics, Me.BarTools, Me.BarMenuRithmiseis, Me.BarWindow, Me.BarHelp, Me.BarBackup, Me.BarRestore, Me.BarCompact, Me.BarExportData, Me.BarMailMerge, Me.BarExit, Me.BarPatients, Me.BarImagesAndScan, Me.BarAppointments, Me.BarRecalls, Me.BarAppointmentLabels, Me.BarEortologio, Me.BarEsodaEksoda, Me.BarInvoices, Me.BarContacts, Me.BarOdontiatrikesErgasies, Me.BarTreatmentCategories, Me.BarAsfalistikoiForeis, Me.BarFarmaka, Me.BarPromitheftes, Me.BarOdontotexnites, Me.BarAnaforaListaAsthenwn, Me.BarAnaforaListaAsthenwnLogariasmwn, Me.BarAnaforaListAstheneisXrewseisPlirwmes, Me.BarAnaforaListAstheneisRandevou, Me.BarAnaforaListAstheneisRandevouGroup, Me.BarAnaforaAsfalistikwnTameiwnSynolla, Me.BarAnaforaOdontiatrikesErgasiesSynola, Me.BarAnaforaErgasiwnAnaIatro, Me.BarAnaforaProteinomenoSxedioTHerapeias, Me.BarAnaforaProsarmosimi, Me.BarAnaforaPistopOdontolEksetasis, Me.BarAnaforaGnomatefsi, Me.BarStatistika_Randevou_Asthenwn, Me.BarStatistika_Logariasmwn_Asthenwn, Me.BarCheckNewVersion, Me.BarSyndesiSyzitiseis, Me.BarRithmiseisSyzitisewn, Me.BarEpiloges, Me.BarPlirofories_Iatriou, Me.BarUserPermissions, Me.BarOrizontiaParathesi, Me.BarKatakorifiParathesi, Me.BarEpikalipsi, Me.BarMinimizeAll, Me.BarNormalAll, Me.BarCloseAll, Me.BarMdiChildrenListItem1, Me.BarPeriexomenaEvretirio, Me.BarMeldeRioStoWeb, Me.BarDentalWiki, Me.BarSubscriptionActivate, Me.BarBuyNow, Me.BarRenewSubscription, Me.BarAbout, Me.BarSelectedPatient})
        Me.BarManager1.MaxItemId = 67
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryBarSelectedPatient})
        '
        'BarTool2
        '
        Me.BarTool2.BarName = "Main menu"
        Me.BarTool2.DockCol = 0
        Me.BarTool2.DockRow = 0
        Me.BarTool2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTool2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuArxeio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuAstheneis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuRandevou), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuOikonomika), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuListes), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuAnafores), New DevExpress.XtraBars.LinkPersistInfo(Me.BarTools), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuRithmiseis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarWindow), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHelp)})
        Me.BarTool2.OptionsBar.MultiLine = True
        Me.BarTool2.OptionsBar.UseWholeRow = True
        Me.BarTool2.Text = "Main menu"
        '
        'BarTool3
        '
        Me.BarTool3.BarName = "Tools"
        Me.BarTool3.DockCol = 0
        Me.BarTool3.DockRow = 1
        Me.BarTool3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTool3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPatients), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAppointments), New DevExpress.XtraBars.LinkPersistInfo(Me.BarRecalls), New DevExpress.XtraBars.LinkPersistInfo(Me.BarInvoices, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEsodaEksoda), New DevExpress.XtraBars.LinkPersistInfo(Me.BarContacts), New DevExpress.XtraBars.LinkPersistInfo(Me.BarImagesAndScan, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarSelectedPatient, "", True, True, True, 260)})
        Me.BarTool3.Text = "Tools"
        '
        'BarMenuArxeio
        '
        Me.BarMenuArxeio.Caption = "File"
        Me.BarMenuArxeio.Id = 0
        Me.BarMenuArxeio.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarBackup), New DevExpress.XtraBars.LinkPersistInfo(Me.BarRestore), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCompact), New DevExpress.XtraBars.LinkPersistInfo(Me.BarExportData), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMailMerge), New DevExpress.XtraBars.LinkPersistInfo(Me.BarExit, True)})
        Me.BarMenuArxeio.Name = "BarMenuArxeio"
        '
        'BarMenuAstheneis
        '
        Me.BarMenuAstheneis.Caption = "Patients"
        Me.BarMenuAstheneis.Id = 1
        Me.BarMenuAstheneis.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPatients), New DevExpress.XtraBars.LinkPersistInfo(Me.BarImagesAndScan)})
        Me.BarMenuAstheneis.Name = "BarMenuAstheneis"
        '
        'BarMenuRandevou
        '
        Me.BarMenuRandevou.Caption = "Appointments"
        Me.BarMenuRandevou.Id = 2
        Me.BarMenuRandevou.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarAppointments), New DevExpress.XtraBars.LinkPersistInfo(Me.BarRecalls), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAppointmentLabels, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEortologio)})
        Me.BarMenuRandevou.Name = "BarMenuRandevou"
        '
        'BarMenuOikonomika
        '
        Me.BarMenuOikonomika.Caption = "Finance"
        Me.BarMenuOikonomika.Id = 3
        Me.BarMenuOikonomika.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEsodaEksoda), New DevExpress.XtraBars.LinkPersistInfo(Me.BarInvoices)})
        Me.BarMenuOikonomika.Name = "BarMenuOikonomika"
        '
        'BarMenuListes
        '
        Me.BarMenuListes.Caption = "Lists"
        Me.BarMenuListes.Id = 4
        Me.BarMenuListes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarContacts), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOdontiatrikesErgasies), New DevExpress.XtraBars.LinkPersistInfo(Me.BarTreatmentCategories), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAsfalistikoiForeis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarFarmaka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPromitheftes), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOdontotexnites)})
        Me.BarMenuListes.Name = "BarMenuListes"
        '
        'BarMenuAnafores
        '
        Me.BarMenuAnafores.Caption = "Reports"
        Me.BarMenuAnafores.Id = 5
        Me.BarMenuAnafores.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaListaAsthenwn), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaListaAsthenwnLogariasmwn), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaListAstheneisXrewseisPlirwmes), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaListAstheneisRandevou), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaListAstheneisRandevouGroup), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaAsfalistikwnTameiwnSynolla, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaOdontiatrikesErgasiesSynola), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaErgasiwnAnaIatro), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaProteinomenoSxedioTHerapeias, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaProsarmosimi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaPistopOdontolEksetasis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAnaforaGnomatefsi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStatistics, True)})
        Me.BarMenuAnafores.Name = "BarMenuAnafores"
        '
        'BarStatistics
        '
        Me.BarStatistics.Caption = "Statistics"
        Me.BarStatistics.Id = 6
        Me.BarStatistics.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStatistika_Randevou_Asthenwn), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStatistika_Logariasmwn_Asthenwn)})
        Me.BarStatistics.Name = "BarStatistics"
        '
        'BarTools
        '
        Me.BarTools.Caption = "Tools"
        Me.BarTools.Id = 7
        Me.BarTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckNewVersion), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSyndesiSyzitiseis, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarRithmiseisSyzitisewn)})
        Me.BarTools.Name = "BarTools"
        '
        'BarMenuRithmiseis
        '
        Me.BarMenuRithmiseis.Caption = "Options"
        Me.BarMenuRithmiseis.Id = 8
        Me.BarMenuRithmiseis.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEpiloges), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPlirofories_Iatriou), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUserPermissions)})
        Me.BarMenuRithmiseis.Name = "BarMenuRithmiseis"
        '
        'BarWindow
        '
        Me.BarWindow.Caption = "Window"
        Me.BarWindow.Id = 9
        Me.BarWindow.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOrizontiaParathesi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarKatakorifiParathesi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEpikalipsi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMinimizeAll), New DevExpress.XtraBars.LinkPersistInfo(Me.BarNormalAll), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCloseAll), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMdiChildrenListItem1, True)})
        Me.BarWindow.Name = "BarWindow"
        '
        'BarHelp
        '
        Me.BarHelp.Caption = "Help"
        Me.BarHelp.Id = 10
        Me.BarHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPeriexomenaEvretirio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMeldeRioStoWeb, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarDentalWiki), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubscriptionActivate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBuyNow), New DevExpress.XtraBars.LinkPersistInfo(Me.BarRenewSubscription), New DevExpress.XtraBars.LinkPersistInfo(Me.BarAbout, True)})
        Me.BarHelp.Name = "BarHelp"
        '
        'BarBackup
        '
        Me.BarBackup.Caption = "Backup..."
        Me.BarBackup.Id = 11
        Me.BarBackup.Name = "BarBackup"
        '
        'BarRestore
        '
        Me.BarRestore.Caption = "Restore from backup..."
        Me.BarRestore.Id = 12
        Me.BarRestore.Name = "BarRestore"
        '
        'BarCompact
        '
        Me.BarCompact.Caption = "Compact database..."
        Me.BarCompact.Id = 13
        Me.BarCompact.Name = "BarCompact"
        '
        'BarExportData
        '
        Me.BarExportData.Caption = "Export to Outlook..."
        Me.BarExportData.Id = 14
        Me.BarExportData.Name = "BarExportData"
        '
        'BarMailMerge
        '
        Me.BarMailMerge.Caption = "Mail merge file (CSV)..."
        Me.BarMailMerge.Id = 15
        Me.BarMailMerge.Name = "BarMailMerge"
        '
        'BarExit
        '
        Me.BarExit.Caption = "Exit"
        Me.BarExit.Id = 16
        Me.BarExit.Name = "BarExit"
        '
        'BarPatients
        '
        Me.BarPatients.Caption = "Patient list"
        Me.BarPatients.Id = 17
        Me.BarPatients.Name = "BarPatients"
        '
        'BarImagesAndScan
        '
        Me.BarImagesAndScan.Caption = "Images and scanner"
        Me.BarImagesAndScan.Id = 18
        Me.BarImagesAndScan.Name = "BarImagesAndScan"
        '
        'BarAppointments
        '
        Me.BarAppointments.Caption = "Appointment book"
        Me.BarAppointments.Id = 19
        Me.BarAppointments.Name = "BarAppointments"
        '
        'BarRecalls
        '
        Me.BarRecalls.Caption = "Recalls"
        Me.BarRecalls.Id = 20
        Me.BarRecalls.Name = "BarRecalls"
        '
        'BarAppointmentLabels
        '
        Me.BarAppointmentLabels.Caption = "Appointment labels"
        Me.BarAppointmentLabels.Id = 21
        Me.BarAppointmentLabels.Name = "BarAppointmentLabels"
        '
        'BarEortologio
        '
        Me.BarEortologio.Caption = "Name-day calendar"
        Me.BarEortologio.Id = 22
        Me.BarEortologio.Name = "BarEortologio"
        '
        'BarEsodaEksoda
        '
        Me.BarEsodaEksoda.Caption = "Income and expenses"
        Me.BarEsodaEksoda.Id = 23
        Me.BarEsodaEksoda.Name = "BarEsodaEksoda"
        '
        'BarInvoices
        '
        Me.BarInvoices.Caption = "Receipts"
        Me.BarInvoices.Id = 24
        Me.BarInvoices.Name = "BarInvoices"
        '
        'BarContacts
        '
        Me.BarContacts.Caption = "Contacts"
        Me.BarContacts.Id = 25
        Me.BarContacts.Name = "BarContacts"
        '
        'BarOdontiatrikesErgasies
        '
        Me.BarOdontiatrikesErgasies.Caption = "Medical services"
        Me.BarOdontiatrikesErgasies.Id = 26
        Me.BarOdontiatrikesErgasies.Name = "BarOdontiatrikesErgasies"
        '
        'BarTreatmentCategories
        '
        Me.BarTreatmentCategories.Caption = "Treatment categories"
        Me.BarTreatmentCategories.Id = 27
        Me.BarTreatmentCategories.Name = "BarTreatmentCategories"
        '
        'BarAsfalistikoiForeis
        '
        Me.BarAsfalistikoiForeis.Caption = "Insurance funds"
        Me.BarAsfalistikoiForeis.Id = 28
        Me.BarAsfalistikoiForeis.Name = "BarAsfalistikoiForeis"
        '
        'BarFarmaka
        '
        Me.BarFarmaka.Caption = "Medicines"
        Me.BarFarmaka.Id = 29
        Me.BarFarmaka.Name = "BarFarmaka"
        '
        'BarPromitheftes
        '
        Me.BarPromitheftes.Caption = "Suppliers"
        Me.BarPromitheftes.Id = 30
        Me.BarPromitheftes.Name = "BarPromitheftes"
        '
        'BarOdontotexnites
        '
        Me.BarOdontotexnites.Caption = "Dental technicians"
        Me.BarOdontotexnites.Id = 31
        Me.BarOdontotexnites.Name = "BarOdontotexnites"
        '
        'BarAnaforaListaAsthenwn
        '
        Me.BarAnaforaListaAsthenwn.Caption = "Patient list"
        Me.BarAnaforaListaAsthenwn.Id = 32
        Me.BarAnaforaListaAsthenwn.Name = "BarAnaforaListaAsthenwn"
        '
        'BarAnaforaListaAsthenwnLogariasmwn
        '
        Me.BarAnaforaListaAsthenwnLogariasmwn.Caption = "Account of the selected patient"
        Me.BarAnaforaListaAsthenwnLogariasmwn.Id = 33
        Me.BarAnaforaListaAsthenwnLogariasmwn.Name = "BarAnaforaListaAsthenwnLogariasmwn"
        '
        'BarAnaforaListAstheneisXrewseisPlirwmes
        '
        Me.BarAnaforaListAstheneisXrewseisPlirwmes.Caption = "Charges and payments of all patients"
        Me.BarAnaforaListAstheneisXrewseisPlirwmes.Id = 34
        Me.BarAnaforaListAstheneisXrewseisPlirwmes.Name = "BarAnaforaListAstheneisXrewseisPlirwmes"
        '
        'BarAnaforaListAstheneisRandevou
        '
        Me.BarAnaforaListAstheneisRandevou.Caption = "Patients with appointments next week"
        Me.BarAnaforaListAstheneisRandevou.Id = 35
        Me.BarAnaforaListAstheneisRandevou.Name = "BarAnaforaListAstheneisRandevou"
        '
        'BarAnaforaListAstheneisRandevouGroup
        '
        Me.BarAnaforaListAstheneisRandevouGroup.Caption = "Patients by appointment label"
        Me.BarAnaforaListAstheneisRandevouGroup.Id = 36
        Me.BarAnaforaListAstheneisRandevouGroup.Name = "BarAnaforaListAstheneisRandevouGroup"
        '
        'BarAnaforaAsfalistikwnTameiwnSynolla
        '
        Me.BarAnaforaAsfalistikwnTameiwnSynolla.Caption = "Insurance fund totals"
        Me.BarAnaforaAsfalistikwnTameiwnSynolla.Id = 37
        Me.BarAnaforaAsfalistikwnTameiwnSynolla.Name = "BarAnaforaAsfalistikwnTameiwnSynolla"
        '
        'BarAnaforaOdontiatrikesErgasiesSynola
        '
        Me.BarAnaforaOdontiatrikesErgasiesSynola.Caption = "Medical service totals"
        Me.BarAnaforaOdontiatrikesErgasiesSynola.Id = 38
        Me.BarAnaforaOdontiatrikesErgasiesSynola.Name = "BarAnaforaOdontiatrikesErgasiesSynola"
        '
        'BarAnaforaErgasiwnAnaIatro
        '
        Me.BarAnaforaErgasiwnAnaIatro.Caption = "Medical services per doctor"
        Me.BarAnaforaErgasiwnAnaIatro.Id = 39
        Me.BarAnaforaErgasiwnAnaIatro.Name = "BarAnaforaErgasiwnAnaIatro"
        '
        'BarAnaforaProteinomenoSxedioTHerapeias
        '
        Me.BarAnaforaProteinomenoSxedioTHerapeias.Caption = "Proposed treatment plan"
        Me.BarAnaforaProteinomenoSxedioTHerapeias.Id = 40
        Me.BarAnaforaProteinomenoSxedioTHerapeias.Name = "BarAnaforaProteinomenoSxedioTHerapeias"
        '
        'BarAnaforaProsarmosimi
        '
        Me.BarAnaforaProsarmosimi.Caption = "Custom report"
        Me.BarAnaforaProsarmosimi.Id = 41
        Me.BarAnaforaProsarmosimi.Name = "BarAnaforaProsarmosimi"
        '
        'BarAnaforaPistopOdontolEksetasis
        '
        Me.BarAnaforaPistopOdontolEksetasis.Caption = "Dental examination certificate"
        Me.BarAnaforaPistopOdontolEksetasis.Id = 42
        Me.BarAnaforaPistopOdontolEksetasis.Name = "BarAnaforaPistopOdontolEksetasis"
        '
        'BarAnaforaGnomatefsi
        '
        Me.BarAnaforaGnomatefsi.Caption = "Medical opinion"
        Me.BarAnaforaGnomatefsi.Id = 43
        Me.BarAnaforaGnomatefsi.Name = "BarAnaforaGnomatefsi"
        '
        'BarStatistika_Randevou_Asthenwn
        '
        Me.BarStatistika_Randevou_Asthenwn.Caption = "Appointment statistics"
        Me.BarStatistika_Randevou_Asthenwn.Id = 44
        Me.BarStatistika_Randevou_Asthenwn.Name = "BarStatistika_Randevou_Asthenwn"
        '
        'BarStatistika_Logariasmwn_Asthenwn
        '
        Me.BarStatistika_Logariasmwn_Asthenwn.Caption = "Patient account statistics"
        Me.BarStatistika_Logariasmwn_Asthenwn.Id = 45
        Me.BarStatistika_Logariasmwn_Asthenwn.Name = "BarStatistika_Logariasmwn_Asthenwn"
        '
        'BarCheckNewVersion
        '
        Me.BarCheckNewVersion.Caption = "Check for a new version"
        Me.BarCheckNewVersion.Id = 46
        Me.BarCheckNewVersion.Name = "BarCheckNewVersion"
        '
        'BarSyndesiSyzitiseis
        '
        Me.BarSyndesiSyzitiseis.Caption = "Connect"
        Me.BarSyndesiSyzitiseis.Id = 47
        Me.BarSyndesiSyzitiseis.Name = "BarSyndesiSyzitiseis"
        '
        'BarRithmiseisSyzitisewn
        '
        Me.BarRithmiseisSyzitisewn.Caption = "Chat settings"
        Me.BarRithmiseisSyzitisewn.Id = 48
        Me.BarRithmiseisSyzitisewn.Name = "BarRithmiseisSyzitisewn"
        '
        'BarEpiloges
        '
        Me.BarEpiloges.Caption = "Options..."
        Me.BarEpiloges.Id = 49
        Me.BarEpiloges.Name = "BarEpiloges"
        '
        'BarPlirofories_Iatriou
        '
        Me.BarPlirofories_Iatriou.Caption = "Practice information"
        Me.BarPlirofories_Iatriou.Id = 50
        Me.BarPlirofories_Iatriou.Name = "BarPlirofories_Iatriou"
        '
        'BarUserPermissions
        '
        Me.BarUserPermissions.Caption = "Users and permissions"
        Me.BarUserPermissions.Id = 51
        Me.BarUserPermissions.Name = "BarUserPermissions"
        '
        'BarOrizontiaParathesi
        '
        Me.BarOrizontiaParathesi.Caption = "Tile horizontally"
        Me.BarOrizontiaParathesi.Id = 52
        Me.BarOrizontiaParathesi.Name = "BarOrizontiaParathesi"
        '
        'BarKatakorifiParathesi
        '
        Me.BarKatakorifiParathesi.Caption = "Tile vertically"
        Me.BarKatakorifiParathesi.Id = 53
        Me.BarKatakorifiParathesi.Name = "BarKatakorifiParathesi"
        '
        'BarEpikalipsi
        '
        Me.BarEpikalipsi.Caption = "Cascade"
        Me.BarEpikalipsi.Id = 54
        Me.BarEpikalipsi.Name = "BarEpikalipsi"
        '
        'BarMinimizeAll
        '
        Me.BarMinimizeAll.Caption = "Minimize all"
        Me.BarMinimizeAll.Id = 55
        Me.BarMinimizeAll.Name = "BarMinimizeAll"
        '
        'BarNormalAll
        '
        Me.BarNormalAll.Caption = "Restore all"
        Me.BarNormalAll.Id = 56
        Me.BarNormalAll.Name = "BarNormalAll"
        '
        'BarCloseAll
        '
        Me.BarCloseAll.Caption = "Close all"
        Me.BarCloseAll.Id = 57
        Me.BarCloseAll.Name = "BarCloseAll"
        '
        'BarMdiChildrenListItem1
        '
        Me.BarMdiChildrenListItem1.Caption = "Windows"
        Me.BarMdiChildrenListItem1.Id = 58
        Me.BarMdiChildrenListItem1.Name = "BarMdiChildrenListItem1"
        '
        'BarPeriexomenaEvretirio
        '
        Me.BarPeriexomenaEvretirio.Caption = "Contents and index"
        Me.BarPeriexomenaEvretirio.Id = 59
        Me.BarPeriexomenaEvretirio.Name = "BarPeriexomenaEvretirio"
        '
        'BarMeldeRioStoWeb
        '
        Me.BarMeldeRioStoWeb.Caption = "MeldeRio on the web"
        Me.BarMeldeRioStoWeb.Id = 60
        Me.BarMeldeRioStoWeb.Name = "BarMeldeRioStoWeb"
        '
        'BarDentalWiki
        '
        Me.BarDentalWiki.Caption = "Dental wiki"
        Me.BarDentalWiki.Id = 61
        Me.BarDentalWiki.Name = "BarDentalWiki"
        '
        'BarSubscriptionActivate
        '
        Me.BarSubscriptionActivate.Caption = "Subscription activation"
        Me.BarSubscriptionActivate.Id = 62
        Me.BarSubscriptionActivate.Name = "BarSubscriptionActivate"
        '
        'BarBuyNow
        '
        Me.BarBuyNow.Caption = "Buy MeldeRio"
        Me.BarBuyNow.Id = 63
        Me.BarBuyNow.Name = "BarBuyNow"
        '
        'BarRenewSubscription
        '
        Me.BarRenewSubscription.Caption = "Renew subscription"
        Me.BarRenewSubscription.Id = 64
        Me.BarRenewSubscription.Name = "BarRenewSubscription"
        '
        'BarAbout
        '
        Me.BarAbout.Caption = "About MeldeRio"
        Me.BarAbout.Id = 65
        Me.BarAbout.Name = "BarAbout"
        '
        'BarSelectedPatient
        '
        Me.BarSelectedPatient.Caption = "Patient"
        Me.BarSelectedPatient.Edit = Me.RepositoryBarSelectedPatient
        Me.BarSelectedPatient.Id = 66
        Me.BarSelectedPatient.Name = "BarSelectedPatient"
        '
        'RepositoryBarSelectedPatient
        '
        Me.RepositoryBarSelectedPatient.AutoHeight = False
        Me.RepositoryBarSelectedPatient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryBarSelectedPatient.Name = "RepositoryBarSelectedPatient"
        Me.RepositoryBarSelectedPatient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Name = "barDockControlTop"
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Name = "barDockControlBottom"
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Name = "barDockControlLeft"
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Name = "barDockControlRight"
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        '
        'DockSyzitiseis
        '
        Me.DockSyzitiseis.Controls.Add(Me.UltraTabIRC)
        Me.DockSyzitiseis.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSyzitiseis.Name = "DockSyzitiseis"
        Me.DockSyzitiseis.Size = New System.Drawing.Size(1016, 200)
        Me.DockSyzitiseis.Text = "Chat"
        '
        'UltraTabIRC
        '
        Me.UltraTabIRC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabIRC.Name = "UltraTabIRC"
        Me.UltraTabIRC.Size = New System.Drawing.Size(1016, 200)
        Me.UltraTabIRC.TabIndex = 0
        Me.UltraTabIRC.Tabs.Add("status", "Status")
        Me.UltraTabIRC.Tabs("status").TabPage.Controls.Add(Me.RichBaseStatusMonitor)
        Me.UltraTabIRC.Tabs("status").TabPage.Controls.Add(Me.txtChanBaseMsg)
        Me.UltraTabIRC.Tabs("status").TabPage.Controls.Add(Me.btnStatusDisconnect)
        '
        'RichBaseStatusMonitor
        '
        Me.RichBaseStatusMonitor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichBaseStatusMonitor.Location = New System.Drawing.Point(1, 1)
        Me.RichBaseStatusMonitor.Name = "RichBaseStatusMonitor"
        Me.RichBaseStatusMonitor.ReadOnly = True
        Me.RichBaseStatusMonitor.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichBaseStatusMonitor.Size = New System.Drawing.Size(1006, 146)
        Me.RichBaseStatusMonitor.TabIndex = 0
        Me.RichBaseStatusMonitor.Text = ""
        '
        'txtChanBaseMsg
        '
        Me.txtChanBaseMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChanBaseMsg.Location = New System.Drawing.Point(1, 150)
        Me.txtChanBaseMsg.Name = "txtChanBaseMsg"
        Me.txtChanBaseMsg.Size = New System.Drawing.Size(920, 20)
        Me.txtChanBaseMsg.TabIndex = 1
        '
        'btnStatusDisconnect
        '
        Me.btnStatusDisconnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStatusDisconnect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStatusDisconnect.Location = New System.Drawing.Point(925, 149)
        Me.btnStatusDisconnect.Name = "btnStatusDisconnect"
        Me.btnStatusDisconnect.Size = New System.Drawing.Size(82, 22)
        Me.btnStatusDisconnect.TabIndex = 2
        Me.btnStatusDisconnect.Text = "Connect"
        '
        'ImageList16x16
        '
        Me.ImageList16x16.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList16x16.ImageSize = New System.Drawing.Size(16, 16)
        '
        'CheckRandevouTimer
        '
        Me.CheckRandevouTimer.Interval = 60000
        '
        'tmrCheckForUpdates
        '
        Me.tmrCheckForUpdates.Enabled = True
        Me.tmrCheckForUpdates.Interval = 10000
        '
        'IRCTimer
        '
        Me.IRCTimer.Interval = 5000
        '
        'tmrChatBlinker
        '
        Me.tmrChatBlinker.Interval = 500
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 700)
        Me.Controls.Add(Me.DockSyzitiseis)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MeldeRio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryBarSelectedPatient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabIRC.ResumeLayout(False)
        Me.DockSyzitiseis.ResumeLayout(False)
        Me.ResumeLayout(False)

        'Handlers that the form's code names without a Handles clause
        AddHandler Me.Load, AddressOf Me.frmMain_Load
        AddHandler Me.Closed, AddressOf Me.frmMain_Closed
        AddHandler Me.KeyPress, AddressOf Me.frmMain_KeyPress
        AddHandler Me.BarManager1.ItemClick, AddressOf Me.BarManager1_ItemClick
        AddHandler Me.btnStatusDisconnect.Click, AddressOf Me.btnStatusDisconnect_Click
        AddHandler Me.txtChanBaseMsg.KeyPress, AddressOf Me.txtChanBaseMsg_KeyPress
        AddHandler Me.RichBaseStatusMonitor.LinkClicked, AddressOf Me.RichMonitor_LinkClicked
        AddHandler Me.UltraTabIRC.SelectedTabChanged, AddressOf Me.UltraTabIRC_SelectedTabChanged
        AddHandler Me.UltraTabIRC.Resize, AddressOf Me.UltraTabIRC_Resize

    End Sub

End Class
