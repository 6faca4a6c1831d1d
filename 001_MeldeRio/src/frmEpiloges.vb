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
    ''' <summary>
    ''' XtraTabControl1.SelectedTabPage is set to this page and it is listed first in TabPages, so
    ''' the form opens on the General page.
    ''' </summary>
    Friend WithEvents XtraTabPageEpiloges As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each item's value is a string, "PrwtaOnoma" for the first and "PrwtaEponymo" for the second,
    ''' so EditValue gives that string rather than an index; the caption is only what the user
    ''' reads.
    ''' </summary>
    Friend WithEvents RadioStoixeiaAstheni As DevExpress.XtraEditors.RadioGroup
    ''' <summary>
    ''' Created with Enabled False, so edits reach it only through the change events wired to
    ''' DataChanged at the end of InitializeComponent. AddHandler binds those handlers to the
    ''' control instance that exists at that moment, so a replaced control would not carry them
    ''' over.
    ''' </summary>
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A WinForms ComboBox in DropDownList style, so the user can pick only listed entries;
    ''' InitializeComponent adds no items to it.
    ''' </summary>
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSettingsPath As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPlanoTherapeias As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The values are the strings "0", "1" and "2"; under Option Strict On, using EditValue as a
    ''' number needs an explicit conversion.
    ''' </summary>
    Friend WithEvents RadioScrollbarsPlanoy As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TabDatabase As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtRemoteDBPath As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' radioLocalDB and radioRemoteDB share TabDatabase as their parent, so checking one unchecks
    ''' the other automatically. Both raise CheckedChanged into DataChanged, so a single switch
    ''' calls DataChanged twice.
    ''' </summary>
    Friend WithEvents radioRemoteDB As System.Windows.Forms.RadioButton
    Friend WithEvents radioLocalDB As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Click is routed by AddHandler to btnTerminate_Click; btnCheckDBConnection, btnBackupDatabase
    ''' and btnRestoreDatabase get no AddHandler in InitializeComponent, so any click handling for
    ''' them has to come through Handles clauses on these WithEvents fields.
    ''' </summary>
    Friend WithEvents btnTerminate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabGefyrwsi As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtBridgeParameters As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBridgeParameters As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBridgeApplicationPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblBridgeApplicationPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBridgeButtonTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBridgeButtonTitle As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' KeyPress, KeyUp and SelectedIndexChanged each go to their own handler. Selecting another
    ''' bridge does not call DataChanged, but edits in the bridge fields to its right do.
    ''' </summary>
    Friend WithEvents lstBridges As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents chBridgeHide As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A plain TextEdit with no mask or range set here, so it accepts any text, unlike the two
    ''' recall SpinEdits.
    ''' </summary>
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
    ''' <summary>
    ''' The values are the strings "0" and "2": choosing the second item sets EditValue to "2", not
    ''' to its index 1.
    ''' </summary>
    Friend WithEvents RadioEpilogiFragmou As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Three string values, in order "Sxetikes", "AnaKatigoria" and "OlesPanta", which EditValue
    ''' returns as text.
    ''' </summary>
    Friend WithEvents RadioProvoliOdontPraksewn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabKartelaAstheni As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chPaymentRecall As System.Windows.Forms.CheckBox
    Friend WithEvents NumPaymentRecallDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblPaymentRecall2 As System.Windows.Forms.Label
    Friend WithEvents lblPaymentRecall1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Limited to 1 to 3650 days, the same range as NumPaymentRecallDays. New Decimal({3650, 0, 0,
    ''' 0}) takes the low, middle and high 32-bit parts plus a flags word, so the result is exactly
    ''' 3650, positive, with scale 0.
    ''' </summary>
    Friend WithEvents NumRecallDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblRecall2 As System.Windows.Forms.Label
    Friend WithEvents ChRecall As System.Windows.Forms.CheckBox
    Friend WithEvents lblRecall1 As System.Windows.Forms.Label
    Friend WithEvents chAutoBackup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnCheckDBConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBackupDatabase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRestoreDatabase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabSync As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' DisableTextEditor blocks typing in the box, so a calendar can only be chosen from the
    ''' drop-down items.
    ''' </summary>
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
    ''' <summary>
    ''' InitializeComponent sets no MinValue or MaxValue on either sync-range SpinEdit, so both keep
    ''' the editor's default limits.
    ''' </summary>
    Friend WithEvents spinSyncGoogleCalDaysAfter As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinSyncGoogleCalDaysBefore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblGCalTrexousa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGetRefreshToken As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Starts hidden, because InitializeComponent sets Visible to False.
    ''' </summary>
    Friend WithEvents lblTokenRecieved As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabInvoices As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Docked Fill as the only child of TabInvoices, so it takes up that page's whole client area.
    ''' </summary>
    Friend WithEvents CtlInvoiceSettings1 As ctlInvoiceSettings
    Friend WithEvents chLoadInvoiceList As DevExpress.XtraEditors.CheckEdit

#Region "Properties"
    ''' <summary>
    ''' Starts True on every new instance. It is private, so only code of this class can change it.
    ''' </summary>
    Private Property LoadingSettingsForFirstTime As Boolean = True
    ''' <summary>
    ''' Also starts True on every new instance; LoadDatabaseObjects reads and sets it.
    ''' </summary>
    Private _loadDatabaseObjects As Boolean = True
    ''' <summary>
    ''' False when the form opens without a database connection: the tabs that need one are hidden.
    ''' </summary>
    Public Property LoadDatabaseObjects() As Boolean
        Get
            ' Returns the stored flag, which stays True unless the setter has run.
            Return _loadDatabaseObjects
        End Get
        Set(ByVal value As Boolean)
            ' Only stores the value: the setter itself shows or hides nothing, so setting it after
            ' the form has loaded changes just the field.
            _loadDatabaseObjects = value
        End Set
    End Property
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
            ' InitializeComponent does not create this container, so with the code in this file
            ' components stays Nothing and this line is skipped.
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its window handle and child
        ' controls, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageEpiloges = New DevExpress.XtraTab.XtraTabPage()
        Me.TabKartelaAstheni = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPlanoTherapeias = New DevExpress.XtraTab.XtraTabPage()
        Me.TabDatabase = New DevExpress.XtraTab.XtraTabPage()
        Me.TabGefyrwsi = New DevExpress.XtraTab.XtraTabPage()
        Me.TabSync = New DevExpress.XtraTab.XtraTabPage()
        Me.TabInvoices = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioStoixeiaAstheni = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioDiepafi = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chLoadAppointments = New DevExpress.XtraEditors.CheckEdit()
        Me.chLoadPatients = New DevExpress.XtraEditors.CheckEdit()
        Me.chLoadInvoiceList = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSettingsPath = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.ChRecall = New System.Windows.Forms.CheckBox()
        Me.lblRecall1 = New System.Windows.Forms.Label()
        Me.NumRecallDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblRecall2 = New System.Windows.Forms.Label()
        Me.chPaymentRecall = New System.Windows.Forms.CheckBox()
        Me.lblPaymentRecall1 = New System.Windows.Forms.Label()
        Me.NumPaymentRecallDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblPaymentRecall2 = New System.Windows.Forms.Label()
        Me.chPlanoShowTreatments = New DevExpress.XtraEditors.CheckEdit()
        Me.chPlanoShowPerio = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioEpilogiFragmou = New DevExpress.XtraEditors.RadioGroup()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioScrollbarsPlanoy = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioProvoliOdontPraksewn = New DevExpress.XtraEditors.RadioGroup()
        Me.radioLocalDB = New System.Windows.Forms.RadioButton()
        Me.radioRemoteDB = New System.Windows.Forms.RadioButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHost = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemoteDBPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnCheckDBConnection = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTerminate = New DevExpress.XtraEditors.SimpleButton()
        Me.chAutoBackup = New DevExpress.XtraEditors.CheckEdit()
        Me.btnBackupDatabase = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRestoreDatabase = New DevExpress.XtraEditors.SimpleButton()
        Me.lstBridges = New DevExpress.XtraEditors.ListBoxControl()
        Me.lblBridgeButtonTitle = New DevExpress.XtraEditors.LabelControl()
        Me.txtBridgeButtonTitle = New DevExpress.XtraEditors.TextEdit()
        Me.lblBridgeApplicationPath = New DevExpress.XtraEditors.LabelControl()
        Me.txtBridgeApplicationPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblBridgeParameters = New DevExpress.XtraEditors.LabelControl()
        Me.txtBridgeParameters = New DevExpress.XtraEditors.TextEdit()
        Me.chBridgeHide = New System.Windows.Forms.CheckBox()
        Me.lblBridgeProcessName = New DevExpress.XtraEditors.LabelControl()
        Me.txtBridgeProcessName = New DevExpress.XtraEditors.TextEdit()
        Me.lblBridgeTimeout = New DevExpress.XtraEditors.LabelControl()
        Me.txtBridgeTimeout = New DevExpress.XtraEditors.TextEdit()
        Me.PicGoogle = New DevExpress.XtraEditors.PictureEdit()
        Me.chSyncGoogleCalendar = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGoogleRefreshToken = New DevExpress.XtraEditors.TextEdit()
        Me.btnGetRefreshToken = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTokenRecieved = New DevExpress.XtraEditors.LabelControl()
        Me.lblHmerologio = New DevExpress.XtraEditors.LabelControl()
        Me.cboGoogleCalendar = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblGCalApo = New DevExpress.XtraEditors.LabelControl()
        Me.spinSyncGoogleCalDaysBefore = New DevExpress.XtraEditors.SpinEdit()
        Me.lblGCalPrin = New DevExpress.XtraEditors.LabelControl()
        Me.lblGCalTrexousa = New DevExpress.XtraEditors.LabelControl()
        Me.spinSyncGoogleCalDaysAfter = New DevExpress.XtraEditors.SpinEdit()
        Me.lblGCalMeta = New DevExpress.XtraEditors.LabelControl()
        Me.lblGCalNotes1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CtlInvoiceSettings1 = New ctlInvoiceSettings()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPageEpiloges.SuspendLayout()
        Me.TabKartelaAstheni.SuspendLayout()
        Me.TabPlanoTherapeias.SuspendLayout()
        Me.TabDatabase.SuspendLayout()
        Me.TabGefyrwsi.SuspendLayout()
        Me.TabSync.SuspendLayout()
        Me.TabInvoices.SuspendLayout()
        CType(Me.RadioStoixeiaAstheni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioDiepafi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chLoadAppointments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chLoadPatients.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chLoadInvoiceList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRecallDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPaymentRecallDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPlanoShowTreatments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPlanoShowPerio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioEpilogiFragmou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioScrollbarsPlanoy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioProvoliOdontPraksewn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemoteDBPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chAutoBackup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBridgeButtonTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBridgeApplicationPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBridgeParameters.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBridgeProcessName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBridgeTimeout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGoogle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chSyncGoogleCalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGoogleRefreshToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGoogleCalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinSyncGoogleCalDaysBefore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinSyncGoogleCalDaysAfter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 8)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPageEpiloges
        Me.XtraTabControl1.Size = New System.Drawing.Size(616, 360)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageEpiloges, Me.TabKartelaAstheni, Me.TabPlanoTherapeias, Me.TabDatabase, Me.TabGefyrwsi, Me.TabSync, Me.TabInvoices})
        '
        'XtraTabPageEpiloges
        '
        Me.XtraTabPageEpiloges.Controls.Add(Me.LabelControl1)
        Me.XtraTabPageEpiloges.Controls.Add(Me.RadioStoixeiaAstheni)
        Me.XtraTabPageEpiloges.Controls.Add(Me.LabelControl2)
        Me.XtraTabPageEpiloges.Controls.Add(Me.cboLanguage)
        Me.XtraTabPageEpiloges.Controls.Add(Me.LabelControl3)
        Me.XtraTabPageEpiloges.Controls.Add(Me.RadioDiepafi)
        Me.XtraTabPageEpiloges.Controls.Add(Me.LabelControl4)
        Me.XtraTabPageEpiloges.Controls.Add(Me.chLoadAppointments)
        Me.XtraTabPageEpiloges.Controls.Add(Me.chLoadPatients)
        Me.XtraTabPageEpiloges.Controls.Add(Me.chLoadInvoiceList)
        Me.XtraTabPageEpiloges.Controls.Add(Me.LabelControl5)
        Me.XtraTabPageEpiloges.Controls.Add(Me.btnSettingsPath)
        Me.XtraTabPageEpiloges.Controls.Add(Me.btnReset)
        Me.XtraTabPageEpiloges.Name = "XtraTabPageEpiloges"
        Me.XtraTabPageEpiloges.Size = New System.Drawing.Size(610, 332)
        Me.XtraTabPageEpiloges.Text = "General"
        '
        'TabKartelaAstheni
        '
        Me.TabKartelaAstheni.Controls.Add(Me.ChRecall)
        Me.TabKartelaAstheni.Controls.Add(Me.lblRecall1)
        Me.TabKartelaAstheni.Controls.Add(Me.NumRecallDays)
        Me.TabKartelaAstheni.Controls.Add(Me.lblRecall2)
        Me.TabKartelaAstheni.Controls.Add(Me.chPaymentRecall)
        Me.TabKartelaAstheni.Controls.Add(Me.lblPaymentRecall1)
        Me.TabKartelaAstheni.Controls.Add(Me.NumPaymentRecallDays)
        Me.TabKartelaAstheni.Controls.Add(Me.lblPaymentRecall2)
        Me.TabKartelaAstheni.Name = "TabKartelaAstheni"
        Me.TabKartelaAstheni.Size = New System.Drawing.Size(610, 332)
        Me.TabKartelaAstheni.Text = "Patient record"
        '
        'TabPlanoTherapeias
        '
        Me.TabPlanoTherapeias.Controls.Add(Me.chPlanoShowTreatments)
        Me.TabPlanoTherapeias.Controls.Add(Me.chPlanoShowPerio)
        Me.TabPlanoTherapeias.Controls.Add(Me.LabelControl6)
        Me.TabPlanoTherapeias.Controls.Add(Me.RadioEpilogiFragmou)
        Me.TabPlanoTherapeias.Controls.Add(Me.Label1)
        Me.TabPlanoTherapeias.Controls.Add(Me.RadioScrollbarsPlanoy)
        Me.TabPlanoTherapeias.Controls.Add(Me.LabelControl8)
        Me.TabPlanoTherapeias.Controls.Add(Me.RadioProvoliOdontPraksewn)
        Me.TabPlanoTherapeias.Name = "TabPlanoTherapeias"
        Me.TabPlanoTherapeias.Size = New System.Drawing.Size(610, 332)
        Me.TabPlanoTherapeias.Text = "Treatment plan"
        '
        'TabDatabase
        '
        Me.TabDatabase.Controls.Add(Me.radioLocalDB)
        Me.TabDatabase.Controls.Add(Me.radioRemoteDB)
        Me.TabDatabase.Controls.Add(Me.LabelControl7)
        Me.TabDatabase.Controls.Add(Me.txtHost)
        Me.TabDatabase.Controls.Add(Me.LabelControl9)
        Me.TabDatabase.Controls.Add(Me.txtRemoteDBPath)
        Me.TabDatabase.Controls.Add(Me.btnCheckDBConnection)
        Me.TabDatabase.Controls.Add(Me.btnTerminate)
        Me.TabDatabase.Controls.Add(Me.chAutoBackup)
        Me.TabDatabase.Controls.Add(Me.btnBackupDatabase)
        Me.TabDatabase.Controls.Add(Me.btnRestoreDatabase)
        Me.TabDatabase.Name = "TabDatabase"
        Me.TabDatabase.Size = New System.Drawing.Size(610, 332)
        Me.TabDatabase.Text = "Database"
        '
        'TabGefyrwsi
        '
        Me.TabGefyrwsi.Controls.Add(Me.lstBridges)
        Me.TabGefyrwsi.Controls.Add(Me.lblBridgeButtonTitle)
        Me.TabGefyrwsi.Controls.Add(Me.txtBridgeButtonTitle)
        Me.TabGefyrwsi.Controls.Add(Me.lblBridgeApplicationPath)
        Me.TabGefyrwsi.Controls.Add(Me.txtBridgeApplicationPath)
        Me.TabGefyrwsi.Controls.Add(Me.lblBridgeParameters)
        Me.TabGefyrwsi.Controls.Add(Me.txtBridgeParameters)
        Me.TabGefyrwsi.Controls.Add(Me.chBridgeHide)
        Me.TabGefyrwsi.Controls.Add(Me.lblBridgeProcessName)
        Me.TabGefyrwsi.Controls.Add(Me.txtBridgeProcessName)
        Me.TabGefyrwsi.Controls.Add(Me.lblBridgeTimeout)
        Me.TabGefyrwsi.Controls.Add(Me.txtBridgeTimeout)
        Me.TabGefyrwsi.Name = "TabGefyrwsi"
        Me.TabGefyrwsi.Size = New System.Drawing.Size(610, 332)
        Me.TabGefyrwsi.Text = "Bridges"
        '
        'TabSync
        '
        Me.TabSync.Controls.Add(Me.PicGoogle)
        Me.TabSync.Controls.Add(Me.chSyncGoogleCalendar)
        Me.TabSync.Controls.Add(Me.LabelControl11)
        Me.TabSync.Controls.Add(Me.txtGoogleRefreshToken)
        Me.TabSync.Controls.Add(Me.btnGetRefreshToken)
        Me.TabSync.Controls.Add(Me.lblTokenRecieved)
        Me.TabSync.Controls.Add(Me.lblHmerologio)
        Me.TabSync.Controls.Add(Me.cboGoogleCalendar)
        Me.TabSync.Controls.Add(Me.LabelControl10)
        Me.TabSync.Controls.Add(Me.lblGCalApo)
        Me.TabSync.Controls.Add(Me.spinSyncGoogleCalDaysBefore)
        Me.TabSync.Controls.Add(Me.lblGCalPrin)
        Me.TabSync.Controls.Add(Me.lblGCalTrexousa)
        Me.TabSync.Controls.Add(Me.spinSyncGoogleCalDaysAfter)
        Me.TabSync.Controls.Add(Me.lblGCalMeta)
        Me.TabSync.Controls.Add(Me.lblGCalNotes1)
        Me.TabSync.Controls.Add(Me.Label2)
        Me.TabSync.Name = "TabSync"
        Me.TabSync.Size = New System.Drawing.Size(610, 332)
        Me.TabSync.Text = "Google Calendar"
        '
        'TabInvoices
        '
        Me.TabInvoices.Controls.Add(Me.CtlInvoiceSettings1)
        Me.TabInvoices.Name = "TabInvoices"
        Me.TabInvoices.Size = New System.Drawing.Size(610, 332)
        Me.TabInvoices.Text = "Receipts"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Show patient names with:"
        '
        'RadioStoixeiaAstheni
        '
        Me.RadioStoixeiaAstheni.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("PrwtaOnoma", "First name first"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PrwtaEponymo", "Surname first")})
        Me.RadioStoixeiaAstheni.Location = New System.Drawing.Point(16, 34)
        Me.RadioStoixeiaAstheni.Name = "RadioStoixeiaAstheni"
        Me.RadioStoixeiaAstheni.Size = New System.Drawing.Size(300, 48)
        Me.RadioStoixeiaAstheni.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 96)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Language (after a restart):"
        '
        'cboLanguage
        '
        Me.cboLanguage.Location = New System.Drawing.Point(16, 114)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Size = New System.Drawing.Size(200, 21)
        Me.cboLanguage.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 150)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Windows (after a restart):"
        '
        'RadioDiepafi
        '
        Me.RadioDiepafi.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("OptKarteles", "Tabs"), New DevExpress.XtraEditors.Controls.RadioGroupItem("OptWindows", "Separate windows")})
        Me.RadioDiepafi.Location = New System.Drawing.Point(16, 168)
        Me.RadioDiepafi.Name = "RadioDiepafi"
        Me.RadioDiepafi.Size = New System.Drawing.Size(300, 48)
        Me.RadioDiepafi.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(340, 16)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Open on startup:"
        '
        'chLoadAppointments
        '
        Me.chLoadAppointments.Location = New System.Drawing.Point(340, 34)
        Me.chLoadAppointments.Name = "chLoadAppointments"
        Me.chLoadAppointments.Size = New System.Drawing.Size(240, 19)
        Me.chLoadAppointments.TabIndex = 7
        Me.chLoadAppointments.Properties.Caption = "Appointment book"
        '
        'chLoadPatients
        '
        Me.chLoadPatients.Location = New System.Drawing.Point(340, 58)
        Me.chLoadPatients.Name = "chLoadPatients"
        Me.chLoadPatients.Size = New System.Drawing.Size(240, 19)
        Me.chLoadPatients.TabIndex = 8
        Me.chLoadPatients.Properties.Caption = "Patient list"
        '
        'chLoadInvoiceList
        '
        Me.chLoadInvoiceList.Location = New System.Drawing.Point(340, 82)
        Me.chLoadInvoiceList.Name = "chLoadInvoiceList"
        Me.chLoadInvoiceList.Size = New System.Drawing.Size(240, 19)
        Me.chLoadInvoiceList.TabIndex = 9
        Me.chLoadInvoiceList.Properties.Caption = "Receipt list"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(340, 150)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "Window sizes and layouts:"
        '
        'btnSettingsPath
        '
        Me.btnSettingsPath.Location = New System.Drawing.Point(340, 168)
        Me.btnSettingsPath.Name = "btnSettingsPath"
        Me.btnSettingsPath.Size = New System.Drawing.Size(180, 23)
        Me.btnSettingsPath.TabIndex = 11
        Me.btnSettingsPath.Text = "Open their folder"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(340, 196)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(180, 23)
        Me.btnReset.TabIndex = 12
        Me.btnReset.Text = "Reset them"
        '
        'ChRecall
        '
        Me.ChRecall.Location = New System.Drawing.Point(16, 16)
        Me.ChRecall.Name = "ChRecall"
        Me.ChRecall.Size = New System.Drawing.Size(260, 20)
        Me.ChRecall.TabIndex = 13
        Me.ChRecall.Text = "Appointment recall for new patients"
        '
        'lblRecall1
        '
        Me.lblRecall1.Location = New System.Drawing.Point(34, 44)
        Me.lblRecall1.Name = "lblRecall1"
        Me.lblRecall1.Size = New System.Drawing.Size(60, 13)
        Me.lblRecall1.TabIndex = 14
        Me.lblRecall1.Text = "after"
        '
        'NumRecallDays
        '
        Me.NumRecallDays.Location = New System.Drawing.Point(100, 40)
        Me.NumRecallDays.Name = "NumRecallDays"
        Me.NumRecallDays.Properties.MaxValue = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumRecallDays.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumRecallDays.Size = New System.Drawing.Size(70, 20)
        Me.NumRecallDays.TabIndex = 15
        '
        'lblRecall2
        '
        Me.lblRecall2.Location = New System.Drawing.Point(176, 44)
        Me.lblRecall2.Name = "lblRecall2"
        Me.lblRecall2.Size = New System.Drawing.Size(60, 13)
        Me.lblRecall2.TabIndex = 16
        Me.lblRecall2.Text = "days"
        '
        'chPaymentRecall
        '
        Me.chPaymentRecall.Location = New System.Drawing.Point(16, 76)
        Me.chPaymentRecall.Name = "chPaymentRecall"
        Me.chPaymentRecall.Size = New System.Drawing.Size(260, 20)
        Me.chPaymentRecall.TabIndex = 17
        Me.chPaymentRecall.Text = "Payment recall for new patients"
        '
        'lblPaymentRecall1
        '
        Me.lblPaymentRecall1.Location = New System.Drawing.Point(34, 104)
        Me.lblPaymentRecall1.Name = "lblPaymentRecall1"
        Me.lblPaymentRecall1.Size = New System.Drawing.Size(60, 13)
        Me.lblPaymentRecall1.TabIndex = 18
        Me.lblPaymentRecall1.Text = "after"
        '
        'NumPaymentRecallDays
        '
        Me.NumPaymentRecallDays.Location = New System.Drawing.Point(100, 100)
        Me.NumPaymentRecallDays.Name = "NumPaymentRecallDays"
        Me.NumPaymentRecallDays.Properties.MaxValue = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumPaymentRecallDays.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumPaymentRecallDays.Size = New System.Drawing.Size(70, 20)
        Me.NumPaymentRecallDays.TabIndex = 19
        '
        'lblPaymentRecall2
        '
        Me.lblPaymentRecall2.Location = New System.Drawing.Point(176, 104)
        Me.lblPaymentRecall2.Name = "lblPaymentRecall2"
        Me.lblPaymentRecall2.Size = New System.Drawing.Size(60, 13)
        Me.lblPaymentRecall2.TabIndex = 20
        Me.lblPaymentRecall2.Text = "days"
        '
        'chPlanoShowTreatments
        '
        Me.chPlanoShowTreatments.Location = New System.Drawing.Point(16, 16)
        Me.chPlanoShowTreatments.Name = "chPlanoShowTreatments"
        Me.chPlanoShowTreatments.Size = New System.Drawing.Size(280, 19)
        Me.chPlanoShowTreatments.TabIndex = 21
        Me.chPlanoShowTreatments.Properties.Caption = "Show medical services for a new patient"
        '
        'chPlanoShowPerio
        '
        Me.chPlanoShowPerio.Location = New System.Drawing.Point(16, 40)
        Me.chPlanoShowPerio.Name = "chPlanoShowPerio"
        Me.chPlanoShowPerio.Size = New System.Drawing.Size(280, 19)
        Me.chPlanoShowPerio.TabIndex = 22
        Me.chPlanoShowPerio.Properties.Caption = "Show the perio chart for a new patient"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(16, 72)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl6.TabIndex = 23
        Me.LabelControl6.Text = "Dentition:"
        '
        'RadioEpilogiFragmou
        '
        Me.RadioEpilogiFragmou.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "Permanent dentition"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "Primary dentition")})
        Me.RadioEpilogiFragmou.Location = New System.Drawing.Point(16, 90)
        Me.RadioEpilogiFragmou.Name = "RadioEpilogiFragmou"
        Me.RadioEpilogiFragmou.Size = New System.Drawing.Size(280, 48)
        Me.RadioEpilogiFragmou.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Chart scrollbars:"
        '
        'RadioScrollbarsPlanoy
        '
        Me.RadioScrollbarsPlanoy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "Without scrollbars"), New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "With scrollbars"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "Without scrollbars, kept in proportion")})
        Me.RadioScrollbarsPlanoy.Location = New System.Drawing.Point(16, 168)
        Me.RadioScrollbarsPlanoy.Name = "RadioScrollbarsPlanoy"
        Me.RadioScrollbarsPlanoy.Size = New System.Drawing.Size(280, 70)
        Me.RadioScrollbarsPlanoy.TabIndex = 26
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(320, 16)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "Medical services shown:"
        '
        'RadioProvoliOdontPraksewn
        '
        Me.RadioProvoliOdontPraksewn.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Sxetikes", "Related to the category"), New DevExpress.XtraEditors.Controls.RadioGroupItem("AnaKatigoria", "By category"), New DevExpress.XtraEditors.Controls.RadioGroupItem("OlesPanta", "All, always")})
        Me.RadioProvoliOdontPraksewn.Location = New System.Drawing.Point(320, 34)
        Me.RadioProvoliOdontPraksewn.Name = "RadioProvoliOdontPraksewn"
        Me.RadioProvoliOdontPraksewn.Size = New System.Drawing.Size(260, 70)
        Me.RadioProvoliOdontPraksewn.TabIndex = 28
        '
        'radioLocalDB
        '
        Me.radioLocalDB.Location = New System.Drawing.Point(16, 16)
        Me.radioLocalDB.Name = "radioLocalDB"
        Me.radioLocalDB.Size = New System.Drawing.Size(260, 20)
        Me.radioLocalDB.TabIndex = 29
        Me.radioLocalDB.Text = "Local database"
        '
        'radioRemoteDB
        '
        Me.radioRemoteDB.Location = New System.Drawing.Point(16, 40)
        Me.radioRemoteDB.Name = "radioRemoteDB"
        Me.radioRemoteDB.Size = New System.Drawing.Size(260, 20)
        Me.radioRemoteDB.TabIndex = 30
        Me.radioRemoteDB.Text = "Database on a server"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(34, 70)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl7.TabIndex = 31
        Me.LabelControl7.Text = "Server:"
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(160, 66)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(300, 20)
        Me.txtHost.TabIndex = 32
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(34, 98)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl9.TabIndex = 33
        Me.LabelControl9.Text = "Database file:"
        '
        'txtRemoteDBPath
        '
        Me.txtRemoteDBPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtRemoteDBPath.Location = New System.Drawing.Point(160, 94)
        Me.txtRemoteDBPath.Name = "txtRemoteDBPath"
        Me.txtRemoteDBPath.Size = New System.Drawing.Size(300, 20)
        Me.txtRemoteDBPath.TabIndex = 34
        '
        'btnCheckDBConnection
        '
        Me.btnCheckDBConnection.Location = New System.Drawing.Point(160, 122)
        Me.btnCheckDBConnection.Name = "btnCheckDBConnection"
        Me.btnCheckDBConnection.Size = New System.Drawing.Size(140, 23)
        Me.btnCheckDBConnection.TabIndex = 35
        Me.btnCheckDBConnection.Text = "Test connection"
        '
        'btnTerminate
        '
        Me.btnTerminate.Location = New System.Drawing.Point(306, 122)
        Me.btnTerminate.Name = "btnTerminate"
        Me.btnTerminate.Size = New System.Drawing.Size(140, 23)
        Me.btnTerminate.TabIndex = 36
        Me.btnTerminate.Text = "Terminate"
        '
        'chAutoBackup
        '
        Me.chAutoBackup.Location = New System.Drawing.Point(16, 170)
        Me.chAutoBackup.Name = "chAutoBackup"
        Me.chAutoBackup.Size = New System.Drawing.Size(260, 19)
        Me.chAutoBackup.TabIndex = 37
        Me.chAutoBackup.Properties.Caption = "Automatic backup"
        '
        'btnBackupDatabase
        '
        Me.btnBackupDatabase.Location = New System.Drawing.Point(16, 198)
        Me.btnBackupDatabase.Name = "btnBackupDatabase"
        Me.btnBackupDatabase.Size = New System.Drawing.Size(140, 23)
        Me.btnBackupDatabase.TabIndex = 38
        Me.btnBackupDatabase.Text = "Backup..."
        '
        'btnRestoreDatabase
        '
        Me.btnRestoreDatabase.Location = New System.Drawing.Point(162, 198)
        Me.btnRestoreDatabase.Name = "btnRestoreDatabase"
        Me.btnRestoreDatabase.Size = New System.Drawing.Size(140, 23)
        Me.btnRestoreDatabase.TabIndex = 39
        Me.btnRestoreDatabase.Text = "Restore..."
        '
        'lstBridges
        '
        Me.lstBridges.Location = New System.Drawing.Point(16, 16)
        Me.lstBridges.Name = "lstBridges"
        Me.lstBridges.Size = New System.Drawing.Size(220, 300)
        Me.lstBridges.TabIndex = 40
        '
        'lblBridgeButtonTitle
        '
        Me.lblBridgeButtonTitle.Location = New System.Drawing.Point(252, 16)
        Me.lblBridgeButtonTitle.Name = "lblBridgeButtonTitle"
        Me.lblBridgeButtonTitle.Size = New System.Drawing.Size(200, 13)
        Me.lblBridgeButtonTitle.TabIndex = 41
        Me.lblBridgeButtonTitle.Text = "Button title"
        '
        'txtBridgeButtonTitle
        '
        Me.txtBridgeButtonTitle.Location = New System.Drawing.Point(252, 34)
        Me.txtBridgeButtonTitle.Name = "txtBridgeButtonTitle"
        Me.txtBridgeButtonTitle.Size = New System.Drawing.Size(320, 20)
        Me.txtBridgeButtonTitle.TabIndex = 42
        '
        'lblBridgeApplicationPath
        '
        Me.lblBridgeApplicationPath.Location = New System.Drawing.Point(252, 62)
        Me.lblBridgeApplicationPath.Name = "lblBridgeApplicationPath"
        Me.lblBridgeApplicationPath.Size = New System.Drawing.Size(200, 13)
        Me.lblBridgeApplicationPath.TabIndex = 43
        Me.lblBridgeApplicationPath.Text = "Application"
        '
        'txtBridgeApplicationPath
        '
        Me.txtBridgeApplicationPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtBridgeApplicationPath.Location = New System.Drawing.Point(252, 80)
        Me.txtBridgeApplicationPath.Name = "txtBridgeApplicationPath"
        Me.txtBridgeApplicationPath.Size = New System.Drawing.Size(320, 20)
        Me.txtBridgeApplicationPath.TabIndex = 44
        '
        'lblBridgeParameters
        '
        Me.lblBridgeParameters.Location = New System.Drawing.Point(252, 108)
        Me.lblBridgeParameters.Name = "lblBridgeParameters"
        Me.lblBridgeParameters.Size = New System.Drawing.Size(200, 13)
        Me.lblBridgeParameters.TabIndex = 45
        Me.lblBridgeParameters.Text = "Parameters"
        '
        'txtBridgeParameters
        '
        Me.txtBridgeParameters.Location = New System.Drawing.Point(252, 126)
        Me.txtBridgeParameters.Name = "txtBridgeParameters"
        Me.txtBridgeParameters.Size = New System.Drawing.Size(320, 20)
        Me.txtBridgeParameters.TabIndex = 46
        '
        'chBridgeHide
        '
        Me.chBridgeHide.Location = New System.Drawing.Point(252, 154)
        Me.chBridgeHide.Name = "chBridgeHide"
        Me.chBridgeHide.Size = New System.Drawing.Size(320, 20)
        Me.chBridgeHide.TabIndex = 47
        Me.chBridgeHide.Text = "Hide the application's window"
        '
        'lblBridgeProcessName
        '
        Me.lblBridgeProcessName.Location = New System.Drawing.Point(252, 182)
        Me.lblBridgeProcessName.Name = "lblBridgeProcessName"
        Me.lblBridgeProcessName.Size = New System.Drawing.Size(200, 13)
        Me.lblBridgeProcessName.TabIndex = 48
        Me.lblBridgeProcessName.Text = "Process name"
        '
        'txtBridgeProcessName
        '
        Me.txtBridgeProcessName.Location = New System.Drawing.Point(252, 200)
        Me.txtBridgeProcessName.Name = "txtBridgeProcessName"
        Me.txtBridgeProcessName.Size = New System.Drawing.Size(320, 20)
        Me.txtBridgeProcessName.TabIndex = 49
        '
        'lblBridgeTimeout
        '
        Me.lblBridgeTimeout.Location = New System.Drawing.Point(252, 228)
        Me.lblBridgeTimeout.Name = "lblBridgeTimeout"
        Me.lblBridgeTimeout.Size = New System.Drawing.Size(200, 13)
        Me.lblBridgeTimeout.TabIndex = 50
        Me.lblBridgeTimeout.Text = "Timeout (seconds)"
        '
        'txtBridgeTimeout
        '
        Me.txtBridgeTimeout.Location = New System.Drawing.Point(252, 246)
        Me.txtBridgeTimeout.Name = "txtBridgeTimeout"
        Me.txtBridgeTimeout.Size = New System.Drawing.Size(80, 20)
        Me.txtBridgeTimeout.TabIndex = 51
        '
        'PicGoogle
        '
        Me.PicGoogle.Location = New System.Drawing.Point(16, 16)
        Me.PicGoogle.Name = "PicGoogle"
        Me.PicGoogle.Size = New System.Drawing.Size(48, 48)
        Me.PicGoogle.TabIndex = 52
        '
        'chSyncGoogleCalendar
        '
        Me.chSyncGoogleCalendar.Location = New System.Drawing.Point(80, 16)
        Me.chSyncGoogleCalendar.Name = "chSyncGoogleCalendar"
        Me.chSyncGoogleCalendar.Size = New System.Drawing.Size(320, 19)
        Me.chSyncGoogleCalendar.TabIndex = 53
        Me.chSyncGoogleCalendar.Properties.Caption = "Synchronise the appointments with Google Calendar"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(80, 48)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl11.TabIndex = 54
        Me.LabelControl11.Text = "Access token:"
        '
        'txtGoogleRefreshToken
        '
        Me.txtGoogleRefreshToken.Location = New System.Drawing.Point(200, 44)
        Me.txtGoogleRefreshToken.Name = "txtGoogleRefreshToken"
        Me.txtGoogleRefreshToken.Size = New System.Drawing.Size(260, 20)
        Me.txtGoogleRefreshToken.TabIndex = 55
        '
        'btnGetRefreshToken
        '
        Me.btnGetRefreshToken.Location = New System.Drawing.Point(466, 42)
        Me.btnGetRefreshToken.Name = "btnGetRefreshToken"
        Me.btnGetRefreshToken.Size = New System.Drawing.Size(110, 23)
        Me.btnGetRefreshToken.TabIndex = 56
        Me.btnGetRefreshToken.Text = "Get token"
        '
        'lblTokenRecieved
        '
        Me.lblTokenRecieved.Location = New System.Drawing.Point(200, 68)
        Me.lblTokenRecieved.Name = "lblTokenRecieved"
        Me.lblTokenRecieved.Size = New System.Drawing.Size(260, 13)
        Me.lblTokenRecieved.TabIndex = 57
        Me.lblTokenRecieved.Text = "Token received"
        Me.lblTokenRecieved.Visible = False
        '
        'lblHmerologio
        '
        Me.lblHmerologio.Location = New System.Drawing.Point(80, 94)
        Me.lblHmerologio.Name = "lblHmerologio"
        Me.lblHmerologio.Size = New System.Drawing.Size(120, 13)
        Me.lblHmerologio.TabIndex = 58
        Me.lblHmerologio.Text = "Calendar:"
        '
        'cboGoogleCalendar
        '
        Me.cboGoogleCalendar.Location = New System.Drawing.Point(200, 90)
        Me.cboGoogleCalendar.Name = "cboGoogleCalendar"
        Me.cboGoogleCalendar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboGoogleCalendar.Size = New System.Drawing.Size(260, 20)
        Me.cboGoogleCalendar.TabIndex = 59
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(80, 126)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(400, 13)
        Me.LabelControl10.TabIndex = 60
        Me.LabelControl10.Text = "Appointments synchronised:"
        '
        'lblGCalApo
        '
        Me.lblGCalApo.Location = New System.Drawing.Point(80, 150)
        Me.lblGCalApo.Name = "lblGCalApo"
        Me.lblGCalApo.Size = New System.Drawing.Size(40, 13)
        Me.lblGCalApo.TabIndex = 61
        Me.lblGCalApo.Text = "from"
        '
        'spinSyncGoogleCalDaysBefore
        '
        Me.spinSyncGoogleCalDaysBefore.Location = New System.Drawing.Point(124, 146)
        Me.spinSyncGoogleCalDaysBefore.Name = "spinSyncGoogleCalDaysBefore"
        Me.spinSyncGoogleCalDaysBefore.Size = New System.Drawing.Size(60, 20)
        Me.spinSyncGoogleCalDaysBefore.TabIndex = 62
        '
        'lblGCalPrin
        '
        Me.lblGCalPrin.Location = New System.Drawing.Point(190, 150)
        Me.lblGCalPrin.Name = "lblGCalPrin"
        Me.lblGCalPrin.Size = New System.Drawing.Size(160, 13)
        Me.lblGCalPrin.TabIndex = 63
        Me.lblGCalPrin.Text = "days before"
        '
        'lblGCalTrexousa
        '
        Me.lblGCalTrexousa.Location = New System.Drawing.Point(80, 178)
        Me.lblGCalTrexousa.Name = "lblGCalTrexousa"
        Me.lblGCalTrexousa.Size = New System.Drawing.Size(40, 13)
        Me.lblGCalTrexousa.TabIndex = 64
        Me.lblGCalTrexousa.Text = "to"
        '
        'spinSyncGoogleCalDaysAfter
        '
        Me.spinSyncGoogleCalDaysAfter.Location = New System.Drawing.Point(124, 174)
        Me.spinSyncGoogleCalDaysAfter.Name = "spinSyncGoogleCalDaysAfter"
        Me.spinSyncGoogleCalDaysAfter.Size = New System.Drawing.Size(60, 20)
        Me.spinSyncGoogleCalDaysAfter.TabIndex = 65
        '
        'lblGCalMeta
        '
        Me.lblGCalMeta.Location = New System.Drawing.Point(190, 178)
        Me.lblGCalMeta.Name = "lblGCalMeta"
        Me.lblGCalMeta.Size = New System.Drawing.Size(160, 13)
        Me.lblGCalMeta.TabIndex = 66
        Me.lblGCalMeta.Text = "days after today"
        '
        'lblGCalNotes1
        '
        Me.lblGCalNotes1.Location = New System.Drawing.Point(80, 210)
        Me.lblGCalNotes1.Name = "lblGCalNotes1"
        Me.lblGCalNotes1.Size = New System.Drawing.Size(480, 13)
        Me.lblGCalNotes1.TabIndex = 67
        Me.lblGCalNotes1.Text = "Appointments are copied to the chosen Google calendar."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(80, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(480, 13)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = ""
        '
        'CtlInvoiceSettings1
        '
        Me.CtlInvoiceSettings1.Name = "CtlInvoiceSettings1"
        Me.CtlInvoiceSettings1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlInvoiceSettings1.TabIndex = 69
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(440, 378)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Enabled = False
        Me.btnSave.Size = New System.Drawing.Size(88, 25)
        Me.btnSave.TabIndex = 71
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(536, 378)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 25)
        Me.btnClose.TabIndex = 72
        Me.btnClose.Text = "Close"
        '
        'frmEpiloges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 412)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.KeyPreview = True
        Me.Name = "frmEpiloges"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioStoixeiaAstheni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioDiepafi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chLoadAppointments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chLoadPatients.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chLoadInvoiceList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRecallDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPaymentRecallDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPlanoShowTreatments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPlanoShowPerio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioEpilogiFragmou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioScrollbarsPlanoy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioProvoliOdontPraksewn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemoteDBPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chAutoBackup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBridgeButtonTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBridgeApplicationPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBridgeParameters.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBridgeProcessName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBridgeTimeout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicGoogle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chSyncGoogleCalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGoogleRefreshToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGoogleCalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinSyncGoogleCalDaysBefore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinSyncGoogleCalDaysAfter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageEpiloges.ResumeLayout(False)
        Me.XtraTabPageEpiloges.PerformLayout()
        Me.TabKartelaAstheni.ResumeLayout(False)
        Me.TabKartelaAstheni.PerformLayout()
        Me.TabPlanoTherapeias.ResumeLayout(False)
        Me.TabPlanoTherapeias.PerformLayout()
        Me.TabDatabase.ResumeLayout(False)
        Me.TabDatabase.PerformLayout()
        Me.TabGefyrwsi.ResumeLayout(False)
        Me.TabGefyrwsi.PerformLayout()
        Me.TabSync.ResumeLayout(False)
        Me.TabSync.PerformLayout()
        Me.TabInvoices.ResumeLayout(False)
        Me.TabInvoices.PerformLayout()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

        'Handlers that the form's code names without a Handles clause
        AddHandler Me.btnSave.Click, AddressOf Me.btnSave_Click
        AddHandler Me.btnClose.Click, AddressOf Me.btnClose_Click
        AddHandler Me.btnSettingsPath.Click, AddressOf Me.btnSettingsPath_Click
        AddHandler Me.btnReset.Click, AddressOf Me.btnReset_Click
        AddHandler Me.btnTerminate.Click, AddressOf Me.btnTerminate_Click
        AddHandler Me.txtRemoteDBPath.ButtonClick, AddressOf Me.txtRemoteDBPath_ButtonClick
        AddHandler Me.txtBridgeApplicationPath.ButtonClick, AddressOf Me.txtBridgeApplicationPath_ButtonClick
        AddHandler Me.lstBridges.KeyPress, AddressOf Me.lstBridges_KeyPress
        AddHandler Me.lstBridges.KeyUp, AddressOf Me.lstBridges_KeyUp
        AddHandler Me.lstBridges.SelectedIndexChanged, AddressOf Me.lstBridges_SelectedIndexChanged
        'Any other change of a setting enables Save
        AddHandler Me.RadioStoixeiaAstheni.SelectedIndexChanged, AddressOf Me.DataChanged
        AddHandler Me.cboLanguage.SelectedIndexChanged, AddressOf Me.DataChanged
        AddHandler Me.RadioDiepafi.SelectedIndexChanged, AddressOf Me.DataChanged
        AddHandler Me.chLoadAppointments.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.chLoadPatients.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.ChRecall.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.NumRecallDays.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.chPaymentRecall.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.NumPaymentRecallDays.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.chPlanoShowTreatments.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.chPlanoShowPerio.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.RadioEpilogiFragmou.SelectedIndexChanged, AddressOf Me.DataChanged
        AddHandler Me.RadioScrollbarsPlanoy.SelectedIndexChanged, AddressOf Me.DataChanged
        AddHandler Me.RadioProvoliOdontPraksewn.SelectedIndexChanged, AddressOf Me.DataChanged
        AddHandler Me.radioLocalDB.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.radioRemoteDB.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.txtHost.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.txtRemoteDBPath.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.txtBridgeButtonTitle.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.txtBridgeApplicationPath.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.txtBridgeParameters.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.chBridgeHide.CheckedChanged, AddressOf Me.DataChanged
        AddHandler Me.txtBridgeProcessName.EditValueChanged, AddressOf Me.DataChanged
        AddHandler Me.txtBridgeTimeout.EditValueChanged, AddressOf Me.DataChanged

    End Sub

End Class
