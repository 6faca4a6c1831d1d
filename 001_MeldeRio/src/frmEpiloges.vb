Option Strict On
Imports GenLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEpiloges
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a WithEvents field detaches Handles-bound handlers from the previous control and
    ''' attaches them to the new one. Replacing a control at runtime keeps its handlers, but the old
    ''' instance no longer raises events into this form.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageEpiloges As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioStoixeiaAstheni As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSettingsPath As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPlanoTherapeias As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioScrollbarsPlanoy As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TabDatabase As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtRemoteDBPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents radioRemoteDB As System.Windows.Forms.RadioButton
    Friend WithEvents radioLocalDB As System.Windows.Forms.RadioButton
    Friend WithEvents btnTerminate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabGefyrwsi As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtBridgeParameters As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBridgeParameters As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBridgeApplicationPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblBridgeApplicationPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBridgeButtonTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBridgeButtonTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstBridges As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents chBridgeHide As System.Windows.Forms.CheckBox
    Friend WithEvents txtBridgeTimeout As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBridgeTimeout As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBridgeProcessName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBridgeProcessName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioDiepafi As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chLoadPatients As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chLoadAppointments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chPlanoShowPerio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chPlanoShowTreatments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioEpilogiFragmou As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioProvoliOdontPraksewn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabKartelaAstheni As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chPaymentRecall As System.Windows.Forms.CheckBox
    Friend WithEvents NumPaymentRecallDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblPaymentRecall2 As System.Windows.Forms.Label
    Friend WithEvents lblPaymentRecall1 As System.Windows.Forms.Label
    Friend WithEvents NumRecallDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblRecall2 As System.Windows.Forms.Label
    Friend WithEvents ChRecall As System.Windows.Forms.CheckBox
    Friend WithEvents lblRecall1 As System.Windows.Forms.Label
    Friend WithEvents chAutoBackup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnCheckDBConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBackupDatabase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRestoreDatabase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabSync As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents cboGoogleCalendar As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblHmerologio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chSyncGoogleCalendar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGoogleRefreshToken As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PicGoogle As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblGCalNotes1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGCalPrin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGCalMeta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGCalApo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinSyncGoogleCalDaysAfter As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinSyncGoogleCalDaysBefore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblGCalTrexousa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGetRefreshToken As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTokenRecieved As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabInvoices As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CtlInvoiceSettings1 As ctlInvoiceSettings
    Friend WithEvents chLoadInvoiceList As DevExpress.XtraEditors.CheckEdit

#Region "Properties"
    ''' <summary>
    ''' Starts True on every new instance. It is private, so only code of this class can change it.
    ''' </summary>
    Private Property LoadingSettingsForFirstTime As Boolean = True
    ''' <summary>
    ''' Also starts True on every new instance, and only this class can change it.
    ''' </summary>
    Private _loadDatabaseObjects As Boolean = True
#End Region

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, every control field below is Nothing and
    ''' no Handles-bound event handler is attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when Dispose is reached from the finalizer, and then only the base
        ' class runs, since other managed objects may already have been finalized. components
        ' stays Nothing when the form holds no non-control components, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its window handle and child
        ' controls, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
