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

End Class
