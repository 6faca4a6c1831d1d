#Region "Imports"

Imports MainWrk.clsConstants.DataEntryParameters.Diagnosis

#End Region

Partial Class frmAsthenis
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridPaymentsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPaymentsID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentsTransactionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentsTheValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentsNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHostID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colARITHMOS_APODIKSIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblPeriemfyIstoriko As System.Windows.Forms.Label
    Friend WithEvents lblPeriodontIstoriko As System.Windows.Forms.Label
    Dim ByPassTabIndexEvent As Boolean
    Friend WithEvents btnNewInvoice As System.Windows.Forms.Button
    Dim m_LoadPerioExams As Boolean = True

    Private WithEvents AsyncDataReciever As New MainWrk.cAsyncDataReceiver()
    Dim m_RandevouLocked As Boolean = False

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        LoadcboFylo()
        Call LoadProvidersInCombo(Me.cboTheraponIatros, False, False)
        LoadcboAsfalistikoTameio()

        ofrmTitle = New MainWrk.cfrmWorks

        objAsthenis = New MainWrk.cAsthenis(PubObjDB)
        moSelectedTreatmentWork = New MainWrk.cTreatmentWork(PubObjDB)

        TabControl1.TabPages.Remove(TabPagePerio)
        TabControl1.TabPages.Remove(TabPage6)

        If PubActiveUserRole.DisplayMedicalHistory = False Then
            ByPassTabIndexEvent = True
            TabControl1.TabPages.Remove(TabPageIstorikoAdv)
            TabControl1.SelectedIndex = 0 ' change to zero in all pages
            ByPassTabIndexEvent = False

        End If



        LocalizeControls()
        'Add any initialization after the InitializeComponent() call

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Dim objToothWork As New MainWrk.cTreatmentWork(PubObjDB)
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtTil2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTil1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTil3 As System.Windows.Forms.TextBox
    Friend WithEvents txtGenisi As System.Windows.Forms.TextBox
    Friend WithEvents txtTaftotita As System.Windows.Forms.TextBox
    Friend WithEvents txtTil4 As System.Windows.Forms.TextBox
    Friend WithEvents lblPerTil3 As TelephonesCtl.TelephonesCtl
    Friend WithEvents lblPerTil1 As TelephonesCtl.TelephonesCtl
    Friend WithEvents lblPerTil4 As TelephonesCtl.TelephonesCtl
    Friend WithEvents lblPerTil2 As TelephonesCtl.TelephonesCtl
    Friend WithEvents txtIstoselida As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDeleteCharge As System.Windows.Forms.Button
    Friend WithEvents btnNewCharge As System.Windows.Forms.Button
    Friend WithEvents btnDeletePayment As System.Windows.Forms.Button
    Friend WithEvents btnNewPayment As System.Windows.Forms.Button
    Friend WithEvents txtChargesPaymentsSum As System.Windows.Forms.TextBox
    Friend WithEvents txtChargesSum As System.Windows.Forms.TextBox
    Friend WithEvents txtPaymentsSum As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabPagePerio As System.Windows.Forms.TabPage
    Friend WithEvents TabPageIstorikoAdv As System.Windows.Forms.TabPage
    Friend WithEvents TabPageEikonesSimeioseis As System.Windows.Forms.TabPage
    Friend WithEvents txtHlikiaAstheni As System.Windows.Forms.TextBox
    Friend WithEvents cboFylo As System.Windows.Forms.ComboBox
    Friend WithEvents lblTheraponIatros As System.Windows.Forms.Label
    Friend WithEvents cboTheraponIatros As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CtlPicPatient As ctlPicEdit
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAFM As System.Windows.Forms.Label
    Friend WithEvents txtAFM As System.Windows.Forms.TextBox
    Friend WithEvents lblAMKA As System.Windows.Forms.Label
    Friend WithEvents txtAMKA As System.Windows.Forms.TextBox
    Friend WithEvents lblAsfalistikoTameio As System.Windows.Forms.Label
    Friend WithEvents cboAsfalistikoTameio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ChRecall As System.Windows.Forms.CheckBox
    Friend WithEvents lblRecall1 As System.Windows.Forms.Label
    Friend WithEvents NumRecallDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRecall2 As System.Windows.Forms.Label
    Friend WithEvents chPaymentRecall As System.Windows.Forms.CheckBox
    Friend WithEvents lblPaymentRecall1 As System.Windows.Forms.Label
    Friend WithEvents NumPaymentRecallDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPaymentRecall2 As System.Windows.Forms.Label
    Friend WithEvents lblFirstRandevou As System.Windows.Forms.Label
    Friend WithEvents lblLastRandevou As System.Windows.Forms.Label
    Friend WithEvents lblNextRandevou As System.Windows.Forms.Label
    Friend WithEvents GridRandevouV2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btnNewRandevou As System.Windows.Forms.Button
    Friend WithEvents btnDeleteRandevou As System.Windows.Forms.Button
    Friend WithEvents btnPrintRandevou As System.Windows.Forms.Button
    Friend WithEvents GridRecallsV2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btnNewRecall As System.Windows.Forms.Button
    Friend WithEvents btnDeleteRecall As System.Windows.Forms.Button
    Friend WithEvents GridCharges As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblChargesSum As System.Windows.Forms.Label
    Friend WithEvents GridPayments As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblPaymentsSum As System.Windows.Forms.Label
    Friend WithEvents lblChargesPaymentsSum As System.Windows.Forms.Label
    Friend WithEvents CtlPerio1 As ctlPerio
    Friend WithEvents CtlIstorikoAstheni1 As ctlIstorikoAstheni
    Friend WithEvents CtlImageScanAndBrowse1 As ctlImageScanAndBrowse
    Friend WithEvents GridRandevouViewV2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAptEnarksi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAptLiksi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAptKatastasi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAptSimioseis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridRecallsViewV2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRecallsID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecallsRecallDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecallsRecallNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecallsRecalled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridChargesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colChragesTransactionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChragesTheValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChragesNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChragesRelatedTreatmentID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Randevou1 As Charges
    Friend WithEvents RecallsDataSet21 As RecallsDataSet2
    Friend WithEvents ChargesDataSet1 As System.Data.DataSet
    Friend WithEvents DataTableCharges As System.Data.DataTable
    Friend WithEvents PaymentsDataset1 As PaymentsDataset
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPagePerio = New System.Windows.Forms.TabPage()
        Me.TabPageIstorikoAdv = New System.Windows.Forms.TabPage()
        Me.TabPageEikonesSimeioseis = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LookUpEponimo = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LookUpOnoma = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LookUpPatronimo = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LookUpMitronimo = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGenisi = New System.Windows.Forms.TextBox()
        Me.txtHlikiaAstheni = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboFylo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTaftotita = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LookUpEpagelma = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LookUpSistisas = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTheraponIatros = New System.Windows.Forms.Label()
        Me.cboTheraponIatros = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CtlPicPatient = New ctlPicEdit()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblAFM = New System.Windows.Forms.Label()
        Me.txtAFM = New System.Windows.Forms.TextBox()
        Me.lblAMKA = New System.Windows.Forms.Label()
        Me.txtAMKA = New System.Windows.Forms.TextBox()
        Me.lblAsfalistikoTameio = New System.Windows.Forms.Label()
        Me.cboAsfalistikoTameio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LookUpDieftinsi = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LookUpNomosPerioxi = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LookUpPoli = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LookUpTK = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblPerTil1 = New TelephonesCtl.TelephonesCtl()
        Me.txtTil1 = New System.Windows.Forms.TextBox()
        Me.lblPerTil2 = New TelephonesCtl.TelephonesCtl()
        Me.txtTil2 = New System.Windows.Forms.TextBox()
        Me.lblPerTil3 = New TelephonesCtl.TelephonesCtl()
        Me.txtTil3 = New System.Windows.Forms.TextBox()
        Me.lblPerTil4 = New TelephonesCtl.TelephonesCtl()
        Me.txtTil4 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtIstoselida = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ChRecall = New System.Windows.Forms.CheckBox()
        Me.lblRecall1 = New System.Windows.Forms.Label()
        Me.NumRecallDays = New System.Windows.Forms.NumericUpDown()
        Me.lblRecall2 = New System.Windows.Forms.Label()
        Me.chPaymentRecall = New System.Windows.Forms.CheckBox()
        Me.lblPaymentRecall1 = New System.Windows.Forms.Label()
        Me.NumPaymentRecallDays = New System.Windows.Forms.NumericUpDown()
        Me.lblPaymentRecall2 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblFirstRandevou = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblLastRandevou = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblNextRandevou = New System.Windows.Forms.Label()
        Me.GridRandevouV2 = New DevExpress.XtraGrid.GridControl()
        Me.GridRandevouViewV2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAptEnarksi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAptLiksi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAptKatastasi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAptSimioseis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnNewRandevou = New System.Windows.Forms.Button()
        Me.btnDeleteRandevou = New System.Windows.Forms.Button()
        Me.btnPrintRandevou = New System.Windows.Forms.Button()
        Me.GridRecallsV2 = New DevExpress.XtraGrid.GridControl()
        Me.GridRecallsViewV2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRecallsID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecallsRecallDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecallsRecallNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecallsRecalled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnNewRecall = New System.Windows.Forms.Button()
        Me.btnDeleteRecall = New System.Windows.Forms.Button()
        Me.GridCharges = New DevExpress.XtraGrid.GridControl()
        Me.GridChargesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChragesTransactionDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChragesTheValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChragesNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChragesRelatedTreatmentID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnNewCharge = New System.Windows.Forms.Button()
        Me.btnDeleteCharge = New System.Windows.Forms.Button()
        Me.lblChargesSum = New System.Windows.Forms.Label()
        Me.txtChargesSum = New System.Windows.Forms.TextBox()
        Me.GridPayments = New DevExpress.XtraGrid.GridControl()
        Me.GridPaymentsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPaymentsID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentsTransactionDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentsTheValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentsNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colARITHMOS_APODIKSIS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHostID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnNewPayment = New System.Windows.Forms.Button()
        Me.btnDeletePayment = New System.Windows.Forms.Button()
        Me.btnNewInvoice = New System.Windows.Forms.Button()
        Me.lblPaymentsSum = New System.Windows.Forms.Label()
        Me.txtPaymentsSum = New System.Windows.Forms.TextBox()
        Me.lblChargesPaymentsSum = New System.Windows.Forms.Label()
        Me.txtChargesPaymentsSum = New System.Windows.Forms.TextBox()
        Me.CtlPerio1 = New ctlPerio()
        Me.CtlIstorikoAstheni1 = New ctlIstorikoAstheni()
        Me.CtlImageScanAndBrowse1 = New ctlImageScanAndBrowse()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Randevou1 = New Charges()
        Me.RecallsDataSet21 = New RecallsDataSet2()
        Me.ChargesDataSet1 = New System.Data.DataSet()
        Me.DataTableCharges = New System.Data.DataTable()
        Me.PaymentsDataset1 = New PaymentsDataset()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.LookUpEponimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpOnoma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpPatronimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpMitronimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEpagelma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpSistisas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTheraponIatros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAsfalistikoTameio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpDieftinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpNomosPerioxi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpPoli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpTK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRecallDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPaymentRecallDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRandevouV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRandevouViewV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRecallsV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRecallsViewV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridChargesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPaymentsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Randevou1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecallsDataSet21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChargesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsDataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPagePerio.SuspendLayout()
        Me.TabPageIstorikoAdv.SuspendLayout()
        Me.TabPageEikonesSimeioseis.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPagePerio)
        Me.TabControl1.Controls.Add(Me.TabPageIstorikoAdv)
        Me.TabControl1.Controls.Add(Me.TabPageEikonesSimeioseis)
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Location = New System.Drawing.Point(4, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(792, 548)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.CtlPicPatient)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Patient card"
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Size = New System.Drawing.Size(784, 522)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.lblFirstRandevou)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.lblLastRandevou)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.lblNextRandevou)
        Me.TabPage2.Controls.Add(Me.GridRandevouV2)
        Me.TabPage2.Controls.Add(Me.btnNewRandevou)
        Me.TabPage2.Controls.Add(Me.btnDeleteRandevou)
        Me.TabPage2.Controls.Add(Me.btnPrintRandevou)
        Me.TabPage2.Controls.Add(Me.GridRecallsV2)
        Me.TabPage2.Controls.Add(Me.btnNewRecall)
        Me.TabPage2.Controls.Add(Me.btnDeleteRecall)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Appointments and recalls"
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Size = New System.Drawing.Size(784, 522)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GridCharges)
        Me.TabPage4.Controls.Add(Me.btnNewCharge)
        Me.TabPage4.Controls.Add(Me.btnDeleteCharge)
        Me.TabPage4.Controls.Add(Me.lblChargesSum)
        Me.TabPage4.Controls.Add(Me.txtChargesSum)
        Me.TabPage4.Controls.Add(Me.GridPayments)
        Me.TabPage4.Controls.Add(Me.btnNewPayment)
        Me.TabPage4.Controls.Add(Me.btnDeletePayment)
        Me.TabPage4.Controls.Add(Me.btnNewInvoice)
        Me.TabPage4.Controls.Add(Me.lblPaymentsSum)
        Me.TabPage4.Controls.Add(Me.txtPaymentsSum)
        Me.TabPage4.Controls.Add(Me.lblChargesPaymentsSum)
        Me.TabPage4.Controls.Add(Me.txtChargesPaymentsSum)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Account"
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Size = New System.Drawing.Size(784, 522)
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Treatment plan"
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Size = New System.Drawing.Size(784, 522)
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPagePerio
        '
        Me.TabPagePerio.Controls.Add(Me.CtlPerio1)
        Me.TabPagePerio.Name = "TabPagePerio"
        Me.TabPagePerio.Text = "Perio chart"
        Me.TabPagePerio.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePerio.Size = New System.Drawing.Size(784, 522)
        Me.TabPagePerio.UseVisualStyleBackColor = True
        '
        'TabPageIstorikoAdv
        '
        Me.TabPageIstorikoAdv.Controls.Add(Me.CtlIstorikoAstheni1)
        Me.TabPageIstorikoAdv.Name = "TabPageIstorikoAdv"
        Me.TabPageIstorikoAdv.Text = "Medical history"
        Me.TabPageIstorikoAdv.Location = New System.Drawing.Point(4, 22)
        Me.TabPageIstorikoAdv.Size = New System.Drawing.Size(784, 522)
        Me.TabPageIstorikoAdv.UseVisualStyleBackColor = True
        '
        'TabPageEikonesSimeioseis
        '
        Me.TabPageEikonesSimeioseis.Controls.Add(Me.CtlImageScanAndBrowse1)
        Me.TabPageEikonesSimeioseis.Name = "TabPageEikonesSimeioseis"
        Me.TabPageEikonesSimeioseis.Text = "Images and notes"
        Me.TabPageEikonesSimeioseis.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEikonesSimeioseis.Size = New System.Drawing.Size(784, 522)
        Me.TabPageEikonesSimeioseis.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LookUpEponimo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LookUpOnoma)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.LookUpPatronimo)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.LookUpMitronimo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtGenisi)
        Me.GroupBox1.Controls.Add(Me.txtHlikiaAstheni)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cboFylo)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtTaftotita)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.LookUpEpagelma)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.LookUpSistisas)
        Me.GroupBox1.Controls.Add(Me.lblTheraponIatros)
        Me.GroupBox1.Controls.Add(Me.cboTheraponIatros)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 290)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.Text = "Personal details"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Surname"
        '
        'LookUpEponimo
        '
        Me.LookUpEponimo.Properties.NullText = ""
        Me.LookUpEponimo.Location = New System.Drawing.Point(125, 24)
        Me.LookUpEponimo.Name = "LookUpEponimo"
        Me.LookUpEponimo.Size = New System.Drawing.Size(360, 20)
        Me.LookUpEponimo.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Name"
        '
        'LookUpOnoma
        '
        Me.LookUpOnoma.Properties.NullText = ""
        Me.LookUpOnoma.Location = New System.Drawing.Point(125, 50)
        Me.LookUpOnoma.Name = "LookUpOnoma"
        Me.LookUpOnoma.Size = New System.Drawing.Size(360, 20)
        Me.LookUpOnoma.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Father's name"
        '
        'LookUpPatronimo
        '
        Me.LookUpPatronimo.Properties.NullText = ""
        Me.LookUpPatronimo.Location = New System.Drawing.Point(125, 76)
        Me.LookUpPatronimo.Name = "LookUpPatronimo"
        Me.LookUpPatronimo.Size = New System.Drawing.Size(360, 20)
        Me.LookUpPatronimo.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Mother's name"
        '
        'LookUpMitronimo
        '
        Me.LookUpMitronimo.Properties.NullText = ""
        Me.LookUpMitronimo.Location = New System.Drawing.Point(125, 102)
        Me.LookUpMitronimo.Name = "LookUpMitronimo"
        Me.LookUpMitronimo.Size = New System.Drawing.Size(360, 20)
        Me.LookUpMitronimo.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Birth date"
        '
        'txtGenisi
        '
        Me.txtGenisi.Location = New System.Drawing.Point(125, 128)
        Me.txtGenisi.Name = "txtGenisi"
        Me.txtGenisi.Size = New System.Drawing.Size(100, 20)
        Me.txtGenisi.TabIndex = 18
        '
        'txtHlikiaAstheni
        '
        Me.txtHlikiaAstheni.ReadOnly = True
        Me.txtHlikiaAstheni.TabStop = False
        Me.txtHlikiaAstheni.Location = New System.Drawing.Point(235, 128)
        Me.txtHlikiaAstheni.Name = "txtHlikiaAstheni"
        Me.txtHlikiaAstheni.Size = New System.Drawing.Size(120, 20)
        Me.txtHlikiaAstheni.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Sex"
        '
        'cboFylo
        '
        Me.cboFylo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFylo.Location = New System.Drawing.Point(125, 154)
        Me.cboFylo.Name = "cboFylo"
        Me.cboFylo.Size = New System.Drawing.Size(360, 20)
        Me.cboFylo.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Identity card"
        '
        'txtTaftotita
        '
        Me.txtTaftotita.Location = New System.Drawing.Point(125, 180)
        Me.txtTaftotita.Name = "txtTaftotita"
        Me.txtTaftotita.Size = New System.Drawing.Size(360, 20)
        Me.txtTaftotita.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 209)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Profession"
        '
        'LookUpEpagelma
        '
        Me.LookUpEpagelma.Properties.NullText = ""
        Me.LookUpEpagelma.Location = New System.Drawing.Point(125, 206)
        Me.LookUpEpagelma.Name = "LookUpEpagelma"
        Me.LookUpEpagelma.Size = New System.Drawing.Size(360, 20)
        Me.LookUpEpagelma.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 235)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Referred by"
        '
        'LookUpSistisas
        '
        Me.LookUpSistisas.Properties.NullText = ""
        Me.LookUpSistisas.Location = New System.Drawing.Point(125, 232)
        Me.LookUpSistisas.Name = "LookUpSistisas"
        Me.LookUpSistisas.Size = New System.Drawing.Size(360, 20)
        Me.LookUpSistisas.TabIndex = 27
        '
        'lblTheraponIatros
        '
        Me.lblTheraponIatros.Location = New System.Drawing.Point(10, 261)
        Me.lblTheraponIatros.Name = "lblTheraponIatros"
        Me.lblTheraponIatros.Size = New System.Drawing.Size(110, 13)
        Me.lblTheraponIatros.TabIndex = 28
        Me.lblTheraponIatros.Text = "Treating doctor"
        '
        'cboTheraponIatros
        '
        Me.cboTheraponIatros.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTheraponIatros.Location = New System.Drawing.Point(125, 258)
        Me.cboTheraponIatros.Name = "cboTheraponIatros"
        Me.cboTheraponIatros.Size = New System.Drawing.Size(360, 20)
        Me.cboTheraponIatros.TabIndex = 29
        '
        'CtlPicPatient
        '
        Me.CtlPicPatient.Location = New System.Drawing.Point(516, 14)
        Me.CtlPicPatient.Name = "CtlPicPatient"
        Me.CtlPicPatient.Size = New System.Drawing.Size(260, 180)
        Me.CtlPicPatient.TabIndex = 30
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblAFM)
        Me.GroupBox5.Controls.Add(Me.txtAFM)
        Me.GroupBox5.Controls.Add(Me.lblAMKA)
        Me.GroupBox5.Controls.Add(Me.txtAMKA)
        Me.GroupBox5.Controls.Add(Me.lblAsfalistikoTameio)
        Me.GroupBox5.Controls.Add(Me.cboAsfalistikoTameio)
        Me.GroupBox5.Location = New System.Drawing.Point(516, 194)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(260, 104)
        Me.GroupBox5.TabIndex = 30
        '
        'lblAFM
        '
        Me.lblAFM.Location = New System.Drawing.Point(10, 27)
        Me.lblAFM.Name = "lblAFM"
        Me.lblAFM.Size = New System.Drawing.Size(105, 13)
        Me.lblAFM.TabIndex = 94
        Me.lblAFM.Text = rm.GetString("AFM")
        '
        'txtAFM
        '
        Me.txtAFM.Location = New System.Drawing.Point(120, 24)
        Me.txtAFM.Name = "txtAFM"
        Me.txtAFM.Size = New System.Drawing.Size(130, 20)
        Me.txtAFM.TabIndex = 95
        '
        'lblAMKA
        '
        Me.lblAMKA.Location = New System.Drawing.Point(10, 53)
        Me.lblAMKA.Name = "lblAMKA"
        Me.lblAMKA.Size = New System.Drawing.Size(105, 13)
        Me.lblAMKA.TabIndex = 96
        Me.lblAMKA.Text = rm.GetString("AMKA")
        '
        'txtAMKA
        '
        Me.txtAMKA.Location = New System.Drawing.Point(120, 50)
        Me.txtAMKA.Name = "txtAMKA"
        Me.txtAMKA.Size = New System.Drawing.Size(130, 20)
        Me.txtAMKA.TabIndex = 97
        '
        'lblAsfalistikoTameio
        '
        Me.lblAsfalistikoTameio.Location = New System.Drawing.Point(10, 79)
        Me.lblAsfalistikoTameio.Name = "lblAsfalistikoTameio"
        Me.lblAsfalistikoTameio.Size = New System.Drawing.Size(105, 13)
        Me.lblAsfalistikoTameio.TabIndex = 98
        Me.lblAsfalistikoTameio.Text = rm.GetString("ASFALISTIKO_TAMEIO")
        '
        'cboAsfalistikoTameio
        '
        Me.cboAsfalistikoTameio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboAsfalistikoTameio.Location = New System.Drawing.Point(120, 76)
        Me.cboAsfalistikoTameio.Name = "cboAsfalistikoTameio"
        Me.cboAsfalistikoTameio.Size = New System.Drawing.Size(130, 20)
        Me.cboAsfalistikoTameio.TabIndex = 99
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.LookUpDieftinsi)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.LookUpNomosPerioxi)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.LookUpPoli)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.LookUpTK)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 304)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 132)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.Text = "Address"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Address"
        '
        'LookUpDieftinsi
        '
        Me.LookUpDieftinsi.Properties.NullText = ""
        Me.LookUpDieftinsi.Location = New System.Drawing.Point(125, 24)
        Me.LookUpDieftinsi.Name = "LookUpDieftinsi"
        Me.LookUpDieftinsi.Size = New System.Drawing.Size(245, 20)
        Me.LookUpDieftinsi.TabIndex = 33
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "Region"
        '
        'LookUpNomosPerioxi
        '
        Me.LookUpNomosPerioxi.Properties.NullText = ""
        Me.LookUpNomosPerioxi.Location = New System.Drawing.Point(125, 50)
        Me.LookUpNomosPerioxi.Name = "LookUpNomosPerioxi"
        Me.LookUpNomosPerioxi.Size = New System.Drawing.Size(245, 20)
        Me.LookUpNomosPerioxi.TabIndex = 35
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 13)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "City"
        '
        'LookUpPoli
        '
        Me.LookUpPoli.Properties.NullText = ""
        Me.LookUpPoli.Location = New System.Drawing.Point(125, 76)
        Me.LookUpPoli.Name = "LookUpPoli"
        Me.LookUpPoli.Size = New System.Drawing.Size(245, 20)
        Me.LookUpPoli.TabIndex = 37
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 105)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Postcode"
        '
        'LookUpTK
        '
        Me.LookUpTK.Properties.NullText = ""
        Me.LookUpTK.Location = New System.Drawing.Point(125, 102)
        Me.LookUpTK.Name = "LookUpTK"
        Me.LookUpTK.Size = New System.Drawing.Size(245, 20)
        Me.LookUpTK.TabIndex = 39
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblPerTil1)
        Me.GroupBox3.Controls.Add(Me.txtTil1)
        Me.GroupBox3.Controls.Add(Me.lblPerTil2)
        Me.GroupBox3.Controls.Add(Me.txtTil2)
        Me.GroupBox3.Controls.Add(Me.lblPerTil3)
        Me.GroupBox3.Controls.Add(Me.txtTil3)
        Me.GroupBox3.Controls.Add(Me.lblPerTil4)
        Me.GroupBox3.Controls.Add(Me.txtTil4)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtEmail)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtIstoselida)
        Me.GroupBox3.Location = New System.Drawing.Point(396, 304)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(380, 184)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.Text = "Telephones and e-mail"
        '
        'lblPerTil1
        '
        Me.lblPerTil1.Location = New System.Drawing.Point(10, 24)
        Me.lblPerTil1.Name = "lblPerTil1"
        Me.lblPerTil1.Size = New System.Drawing.Size(110, 21)
        Me.lblPerTil1.TabIndex = 41
        '
        'txtTil1
        '
        Me.txtTil1.Location = New System.Drawing.Point(125, 24)
        Me.txtTil1.Name = "txtTil1"
        Me.txtTil1.Size = New System.Drawing.Size(245, 20)
        Me.txtTil1.TabIndex = 42
        '
        'lblPerTil2
        '
        Me.lblPerTil2.Location = New System.Drawing.Point(10, 50)
        Me.lblPerTil2.Name = "lblPerTil2"
        Me.lblPerTil2.Size = New System.Drawing.Size(110, 21)
        Me.lblPerTil2.TabIndex = 43
        '
        'txtTil2
        '
        Me.txtTil2.Location = New System.Drawing.Point(125, 50)
        Me.txtTil2.Name = "txtTil2"
        Me.txtTil2.Size = New System.Drawing.Size(245, 20)
        Me.txtTil2.TabIndex = 44
        '
        'lblPerTil3
        '
        Me.lblPerTil3.Location = New System.Drawing.Point(10, 76)
        Me.lblPerTil3.Name = "lblPerTil3"
        Me.lblPerTil3.Size = New System.Drawing.Size(110, 21)
        Me.lblPerTil3.TabIndex = 45
        '
        'txtTil3
        '
        Me.txtTil3.Location = New System.Drawing.Point(125, 76)
        Me.txtTil3.Name = "txtTil3"
        Me.txtTil3.Size = New System.Drawing.Size(245, 20)
        Me.txtTil3.TabIndex = 46
        '
        'lblPerTil4
        '
        Me.lblPerTil4.Location = New System.Drawing.Point(10, 102)
        Me.lblPerTil4.Name = "lblPerTil4"
        Me.lblPerTil4.Size = New System.Drawing.Size(110, 21)
        Me.lblPerTil4.TabIndex = 47
        '
        'txtTil4
        '
        Me.txtTil4.Location = New System.Drawing.Point(125, 102)
        Me.txtTil4.Name = "txtTil4"
        Me.txtTil4.Size = New System.Drawing.Size(245, 20)
        Me.txtTil4.TabIndex = 48
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 131)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 13)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "E-mail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(125, 128)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(245, 20)
        Me.txtEmail.TabIndex = 50
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 157)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 13)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "Web page"
        '
        'txtIstoselida
        '
        Me.txtIstoselida.Location = New System.Drawing.Point(125, 154)
        Me.txtIstoselida.Name = "txtIstoselida"
        Me.txtIstoselida.Size = New System.Drawing.Size(245, 20)
        Me.txtIstoselida.TabIndex = 52
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ChRecall)
        Me.GroupBox4.Controls.Add(Me.lblRecall1)
        Me.GroupBox4.Controls.Add(Me.NumRecallDays)
        Me.GroupBox4.Controls.Add(Me.lblRecall2)
        Me.GroupBox4.Controls.Add(Me.chPaymentRecall)
        Me.GroupBox4.Controls.Add(Me.lblPaymentRecall1)
        Me.GroupBox4.Controls.Add(Me.NumPaymentRecallDays)
        Me.GroupBox4.Controls.Add(Me.lblPaymentRecall2)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 442)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(380, 76)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.Text = "Recalls"
        '
        'ChRecall
        '
        Me.ChRecall.Location = New System.Drawing.Point(10, 20)
        Me.ChRecall.Name = "ChRecall"
        Me.ChRecall.Size = New System.Drawing.Size(150, 20)
        Me.ChRecall.TabIndex = 54
        Me.ChRecall.Text = "Appointment recall"
        '
        'lblRecall1
        '
        Me.lblRecall1.Location = New System.Drawing.Point(165, 23)
        Me.lblRecall1.Name = "lblRecall1"
        Me.lblRecall1.Size = New System.Drawing.Size(35, 13)
        Me.lblRecall1.TabIndex = 55
        Me.lblRecall1.Text = "after"
        '
        'NumRecallDays
        '
        Me.NumRecallDays.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumRecallDays.Value = New Decimal(New Integer() {180, 0, 0, 0})
        Me.NumRecallDays.Location = New System.Drawing.Point(205, 20)
        Me.NumRecallDays.Name = "NumRecallDays"
        Me.NumRecallDays.Size = New System.Drawing.Size(60, 20)
        Me.NumRecallDays.TabIndex = 56
        '
        'lblRecall2
        '
        Me.lblRecall2.Location = New System.Drawing.Point(270, 23)
        Me.lblRecall2.Name = "lblRecall2"
        Me.lblRecall2.Size = New System.Drawing.Size(40, 13)
        Me.lblRecall2.TabIndex = 57
        Me.lblRecall2.Text = "days"
        '
        'chPaymentRecall
        '
        Me.chPaymentRecall.Location = New System.Drawing.Point(10, 46)
        Me.chPaymentRecall.Name = "chPaymentRecall"
        Me.chPaymentRecall.Size = New System.Drawing.Size(150, 20)
        Me.chPaymentRecall.TabIndex = 58
        Me.chPaymentRecall.Text = "Payment recall"
        '
        'lblPaymentRecall1
        '
        Me.lblPaymentRecall1.Location = New System.Drawing.Point(165, 49)
        Me.lblPaymentRecall1.Name = "lblPaymentRecall1"
        Me.lblPaymentRecall1.Size = New System.Drawing.Size(35, 13)
        Me.lblPaymentRecall1.TabIndex = 59
        Me.lblPaymentRecall1.Text = "after"
        '
        'NumPaymentRecallDays
        '
        Me.NumPaymentRecallDays.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumPaymentRecallDays.Value = New Decimal(New Integer() {180, 0, 0, 0})
        Me.NumPaymentRecallDays.Location = New System.Drawing.Point(205, 46)
        Me.NumPaymentRecallDays.Name = "NumPaymentRecallDays"
        Me.NumPaymentRecallDays.Size = New System.Drawing.Size(60, 20)
        Me.NumPaymentRecallDays.TabIndex = 60
        '
        'lblPaymentRecall2
        '
        Me.lblPaymentRecall2.Location = New System.Drawing.Point(270, 49)
        Me.lblPaymentRecall2.Name = "lblPaymentRecall2"
        Me.lblPaymentRecall2.Size = New System.Drawing.Size(40, 13)
        Me.lblPaymentRecall2.TabIndex = 61
        Me.lblPaymentRecall2.Text = "days"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 13)
        Me.Label25.TabIndex = 62
        Me.Label25.Text = "First appointment:"
        '
        'lblFirstRandevou
        '
        Me.lblFirstRandevou.Location = New System.Drawing.Point(130, 10)
        Me.lblFirstRandevou.Name = "lblFirstRandevou"
        Me.lblFirstRandevou.Size = New System.Drawing.Size(300, 13)
        Me.lblFirstRandevou.TabIndex = 63
        Me.lblFirstRandevou.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 13)
        Me.Label26.TabIndex = 64
        Me.Label26.Text = "Last appointment:"
        '
        'lblLastRandevou
        '
        Me.lblLastRandevou.Location = New System.Drawing.Point(130, 30)
        Me.lblLastRandevou.Name = "lblLastRandevou"
        Me.lblLastRandevou.Size = New System.Drawing.Size(300, 13)
        Me.lblLastRandevou.TabIndex = 65
        Me.lblLastRandevou.Text = ""
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 50)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 13)
        Me.Label27.TabIndex = 66
        Me.Label27.Text = "Next appointment:"
        '
        'lblNextRandevou
        '
        Me.lblNextRandevou.Location = New System.Drawing.Point(130, 50)
        Me.lblNextRandevou.Name = "lblNextRandevou"
        Me.lblNextRandevou.Size = New System.Drawing.Size(300, 13)
        Me.lblNextRandevou.TabIndex = 67
        Me.lblNextRandevou.Text = ""
        '
        'GridRandevouV2
        '
        Me.GridRandevouV2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridRandevouV2.DataSource = Me.Randevou1.AsthenwnRandevou
        Me.GridRandevouV2.Location = New System.Drawing.Point(8, 74)
        Me.GridRandevouV2.MainView = Me.GridRandevouViewV2
        Me.GridRandevouV2.Name = "GridRandevouV2"
        Me.GridRandevouV2.Size = New System.Drawing.Size(768, 240)
        Me.GridRandevouV2.TabIndex = 68
        Me.GridRandevouV2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridRandevouViewV2})
        '
        'GridRandevouViewV2
        '
        Me.GridRandevouViewV2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colAptEnarksi, Me.colAptLiksi, Me.colAptKatastasi, Me.colAptSimioseis})
        Me.GridRandevouViewV2.GridControl = Me.GridRandevouV2
        Me.GridRandevouViewV2.Name = "GridRandevouViewV2"
        Me.GridRandevouViewV2.OptionsBehavior.Editable = False
        Me.GridRandevouViewV2.OptionsView.ShowGroupPanel = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.Visible = False
        '
        'colAptEnarksi
        '
        Me.colAptEnarksi.Caption = "Start"
        Me.colAptEnarksi.FieldName = "Enarksi"
        Me.colAptEnarksi.Name = "colAptEnarksi"
        Me.colAptEnarksi.Visible = True
        '
        'colAptLiksi
        '
        Me.colAptLiksi.Caption = "End"
        Me.colAptLiksi.FieldName = "Liksi"
        Me.colAptLiksi.Name = "colAptLiksi"
        Me.colAptLiksi.Visible = True
        '
        'colAptKatastasi
        '
        Me.colAptKatastasi.Caption = "Status"
        Me.colAptKatastasi.FieldName = "Katastasi"
        Me.colAptKatastasi.Name = "colAptKatastasi"
        Me.colAptKatastasi.Visible = True
        '
        'colAptSimioseis
        '
        Me.colAptSimioseis.Caption = "Notes"
        Me.colAptSimioseis.FieldName = "Simioseis"
        Me.colAptSimioseis.Name = "colAptSimioseis"
        Me.colAptSimioseis.Visible = True
        '
        'btnNewRandevou
        '
        Me.btnNewRandevou.Location = New System.Drawing.Point(8, 320)
        Me.btnNewRandevou.Name = "btnNewRandevou"
        Me.btnNewRandevou.Size = New System.Drawing.Size(110, 26)
        Me.btnNewRandevou.TabIndex = 69
        Me.btnNewRandevou.Text = "New appointment"
        '
        'btnDeleteRandevou
        '
        Me.btnDeleteRandevou.Location = New System.Drawing.Point(124, 320)
        Me.btnDeleteRandevou.Name = "btnDeleteRandevou"
        Me.btnDeleteRandevou.Size = New System.Drawing.Size(110, 26)
        Me.btnDeleteRandevou.TabIndex = 70
        Me.btnDeleteRandevou.Text = "Delete"
        '
        'btnPrintRandevou
        '
        Me.btnPrintRandevou.Location = New System.Drawing.Point(240, 320)
        Me.btnPrintRandevou.Name = "btnPrintRandevou"
        Me.btnPrintRandevou.Size = New System.Drawing.Size(110, 26)
        Me.btnPrintRandevou.TabIndex = 71
        Me.btnPrintRandevou.Text = "Print"
        '
        'GridRecallsV2
        '
        Me.GridRecallsV2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridRecallsV2.DataSource = Me.RecallsDataSet21.Recalls
        Me.GridRecallsV2.Location = New System.Drawing.Point(8, 356)
        Me.GridRecallsV2.MainView = Me.GridRecallsViewV2
        Me.GridRecallsV2.Name = "GridRecallsV2"
        Me.GridRecallsV2.Size = New System.Drawing.Size(768, 128)
        Me.GridRecallsV2.TabIndex = 72
        Me.GridRecallsV2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridRecallsViewV2})
        '
        'GridRecallsViewV2
        '
        Me.GridRecallsViewV2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecallsID, Me.colRecallsRecallDate, Me.colRecallsRecallNotes, Me.colRecallsRecalled})
        Me.GridRecallsViewV2.GridControl = Me.GridRecallsV2
        Me.GridRecallsViewV2.Name = "GridRecallsViewV2"
        Me.GridRecallsViewV2.OptionsBehavior.Editable = False
        Me.GridRecallsViewV2.OptionsView.ShowGroupPanel = False
        '
        'colRecallsID
        '
        Me.colRecallsID.FieldName = "ID"
        Me.colRecallsID.Name = "colRecallsID"
        Me.colRecallsID.Visible = False
        '
        'colRecallsRecallDate
        '
        Me.colRecallsRecallDate.Caption = "Recall date"
        Me.colRecallsRecallDate.FieldName = "RecallDate"
        Me.colRecallsRecallDate.Name = "colRecallsRecallDate"
        Me.colRecallsRecallDate.Visible = True
        '
        'colRecallsRecallNotes
        '
        Me.colRecallsRecallNotes.Caption = "Notes"
        Me.colRecallsRecallNotes.FieldName = "RecallNotes"
        Me.colRecallsRecallNotes.Name = "colRecallsRecallNotes"
        Me.colRecallsRecallNotes.Visible = True
        '
        'colRecallsRecalled
        '
        Me.colRecallsRecalled.Caption = "Recalled"
        Me.colRecallsRecalled.FieldName = "Recalled"
        Me.colRecallsRecalled.Name = "colRecallsRecalled"
        Me.colRecallsRecalled.Visible = True
        '
        'btnNewRecall
        '
        Me.btnNewRecall.Location = New System.Drawing.Point(8, 490)
        Me.btnNewRecall.Name = "btnNewRecall"
        Me.btnNewRecall.Size = New System.Drawing.Size(110, 26)
        Me.btnNewRecall.TabIndex = 73
        Me.btnNewRecall.Text = "New recall"
        '
        'btnDeleteRecall
        '
        Me.btnDeleteRecall.Location = New System.Drawing.Point(124, 490)
        Me.btnDeleteRecall.Name = "btnDeleteRecall"
        Me.btnDeleteRecall.Size = New System.Drawing.Size(110, 26)
        Me.btnDeleteRecall.TabIndex = 74
        Me.btnDeleteRecall.Text = "Delete recall"
        '
        'GridCharges
        '
        Me.GridCharges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridCharges.DataSource = Me.DataTableCharges
        Me.GridCharges.Location = New System.Drawing.Point(8, 8)
        Me.GridCharges.MainView = Me.GridChargesView
        Me.GridCharges.Name = "GridCharges"
        Me.GridCharges.Size = New System.Drawing.Size(768, 200)
        Me.GridCharges.TabIndex = 75
        Me.GridCharges.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridChargesView})
        '
        'GridChargesView
        '
        Me.GridChargesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChragesTransactionDate, Me.colChragesTheValue, Me.colChragesNotes, Me.colChragesRelatedTreatmentID})
        Me.GridChargesView.GridControl = Me.GridCharges
        Me.GridChargesView.Name = "GridChargesView"
        Me.GridChargesView.OptionsBehavior.Editable = False
        Me.GridChargesView.OptionsView.ShowGroupPanel = False
        '
        'colChragesTransactionDate
        '
        Me.colChragesTransactionDate.Caption = "Date"
        Me.colChragesTransactionDate.FieldName = "TransactionDate"
        Me.colChragesTransactionDate.Name = "colChragesTransactionDate"
        Me.colChragesTransactionDate.Visible = True
        '
        'colChragesTheValue
        '
        Me.colChragesTheValue.Caption = "Amount"
        Me.colChragesTheValue.FieldName = "TheValue"
        Me.colChragesTheValue.Name = "colChragesTheValue"
        Me.colChragesTheValue.Visible = True
        '
        'colChragesNotes
        '
        Me.colChragesNotes.Caption = "Notes"
        Me.colChragesNotes.FieldName = "Notes"
        Me.colChragesNotes.Name = "colChragesNotes"
        Me.colChragesNotes.Visible = True
        '
        'colChragesRelatedTreatmentID
        '
        Me.colChragesRelatedTreatmentID.Caption = "Treatment"
        Me.colChragesRelatedTreatmentID.FieldName = "RelatedTreatmentID"
        Me.colChragesRelatedTreatmentID.Name = "colChragesRelatedTreatmentID"
        Me.colChragesRelatedTreatmentID.Visible = True
        '
        'btnNewCharge
        '
        Me.btnNewCharge.Location = New System.Drawing.Point(8, 214)
        Me.btnNewCharge.Name = "btnNewCharge"
        Me.btnNewCharge.Size = New System.Drawing.Size(110, 26)
        Me.btnNewCharge.TabIndex = 76
        Me.btnNewCharge.Text = "New charge"
        '
        'btnDeleteCharge
        '
        Me.btnDeleteCharge.Location = New System.Drawing.Point(124, 214)
        Me.btnDeleteCharge.Name = "btnDeleteCharge"
        Me.btnDeleteCharge.Size = New System.Drawing.Size(110, 26)
        Me.btnDeleteCharge.TabIndex = 77
        Me.btnDeleteCharge.Text = "Delete charge"
        '
        'lblChargesSum
        '
        Me.lblChargesSum.Location = New System.Drawing.Point(500, 219)
        Me.lblChargesSum.Name = "lblChargesSum"
        Me.lblChargesSum.Size = New System.Drawing.Size(114, 13)
        Me.lblChargesSum.TabIndex = 78
        Me.lblChargesSum.Text = "Charges:"
        '
        'txtChargesSum
        '
        Me.txtChargesSum.ReadOnly = True
        Me.txtChargesSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtChargesSum.Location = New System.Drawing.Point(620, 214)
        Me.txtChargesSum.Name = "txtChargesSum"
        Me.txtChargesSum.Size = New System.Drawing.Size(156, 20)
        Me.txtChargesSum.TabIndex = 79
        '
        'GridPayments
        '
        Me.GridPayments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridPayments.DataSource = Me.PaymentsDataset1.Payments
        Me.GridPayments.Location = New System.Drawing.Point(8, 248)
        Me.GridPayments.MainView = Me.GridPaymentsView
        Me.GridPayments.Name = "GridPayments"
        Me.GridPayments.Size = New System.Drawing.Size(768, 200)
        Me.GridPayments.TabIndex = 80
        Me.GridPayments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPaymentsView})
        '
        'GridPaymentsView
        '
        Me.GridPaymentsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentsID, Me.colPaymentsTransactionDate, Me.colPaymentsTheValue, Me.colPaymentsNotes, Me.colARITHMOS_APODIKSIS, Me.colHost, Me.colHostID})
        Me.GridPaymentsView.GridControl = Me.GridPayments
        Me.GridPaymentsView.Name = "GridPaymentsView"
        Me.GridPaymentsView.OptionsBehavior.Editable = False
        Me.GridPaymentsView.OptionsView.ShowGroupPanel = False
        '
        'colPaymentsID
        '
        Me.colPaymentsID.FieldName = "ID"
        Me.colPaymentsID.Name = "colPaymentsID"
        Me.colPaymentsID.Visible = False
        '
        'colPaymentsTransactionDate
        '
        Me.colPaymentsTransactionDate.Caption = "Date"
        Me.colPaymentsTransactionDate.FieldName = "TransactionDate"
        Me.colPaymentsTransactionDate.Name = "colPaymentsTransactionDate"
        Me.colPaymentsTransactionDate.Visible = True
        '
        'colPaymentsTheValue
        '
        Me.colPaymentsTheValue.Caption = "Amount"
        Me.colPaymentsTheValue.FieldName = "TheValue"
        Me.colPaymentsTheValue.Name = "colPaymentsTheValue"
        Me.colPaymentsTheValue.Visible = True
        '
        'colPaymentsNotes
        '
        Me.colPaymentsNotes.Caption = "Notes"
        Me.colPaymentsNotes.FieldName = "Notes"
        Me.colPaymentsNotes.Name = "colPaymentsNotes"
        Me.colPaymentsNotes.Visible = True
        '
        'colARITHMOS_APODIKSIS
        '
        Me.colARITHMOS_APODIKSIS.Caption = "Receipt no."
        Me.colARITHMOS_APODIKSIS.FieldName = "ARITHMOS_APODIKSIS"
        Me.colARITHMOS_APODIKSIS.Name = "colARITHMOS_APODIKSIS"
        Me.colARITHMOS_APODIKSIS.Visible = True
        '
        'colHost
        '
        Me.colHost.FieldName = "Host"
        Me.colHost.Name = "colHost"
        Me.colHost.Visible = False
        '
        'colHostID
        '
        Me.colHostID.FieldName = "HostID"
        Me.colHostID.Name = "colHostID"
        Me.colHostID.Visible = False
        '
        'btnNewPayment
        '
        Me.btnNewPayment.Location = New System.Drawing.Point(8, 454)
        Me.btnNewPayment.Name = "btnNewPayment"
        Me.btnNewPayment.Size = New System.Drawing.Size(110, 26)
        Me.btnNewPayment.TabIndex = 81
        Me.btnNewPayment.Text = "New payment"
        '
        'btnDeletePayment
        '
        Me.btnDeletePayment.Location = New System.Drawing.Point(124, 454)
        Me.btnDeletePayment.Name = "btnDeletePayment"
        Me.btnDeletePayment.Size = New System.Drawing.Size(110, 26)
        Me.btnDeletePayment.TabIndex = 82
        Me.btnDeletePayment.Text = "Delete payment"
        '
        'btnNewInvoice
        '
        Me.btnNewInvoice.Location = New System.Drawing.Point(240, 454)
        Me.btnNewInvoice.Name = "btnNewInvoice"
        Me.btnNewInvoice.Size = New System.Drawing.Size(110, 26)
        Me.btnNewInvoice.TabIndex = 83
        Me.btnNewInvoice.Text = "New receipt"
        '
        'lblPaymentsSum
        '
        Me.lblPaymentsSum.Location = New System.Drawing.Point(500, 459)
        Me.lblPaymentsSum.Name = "lblPaymentsSum"
        Me.lblPaymentsSum.Size = New System.Drawing.Size(114, 13)
        Me.lblPaymentsSum.TabIndex = 84
        Me.lblPaymentsSum.Text = "Payments:"
        '
        'txtPaymentsSum
        '
        Me.txtPaymentsSum.ReadOnly = True
        Me.txtPaymentsSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaymentsSum.Location = New System.Drawing.Point(620, 454)
        Me.txtPaymentsSum.Name = "txtPaymentsSum"
        Me.txtPaymentsSum.Size = New System.Drawing.Size(156, 20)
        Me.txtPaymentsSum.TabIndex = 85
        '
        'lblChargesPaymentsSum
        '
        Me.lblChargesPaymentsSum.Location = New System.Drawing.Point(500, 489)
        Me.lblChargesPaymentsSum.Name = "lblChargesPaymentsSum"
        Me.lblChargesPaymentsSum.Size = New System.Drawing.Size(114, 13)
        Me.lblChargesPaymentsSum.TabIndex = 86
        Me.lblChargesPaymentsSum.Text = "Balance:"
        '
        'txtChargesPaymentsSum
        '
        Me.txtChargesPaymentsSum.ReadOnly = True
        Me.txtChargesPaymentsSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtChargesPaymentsSum.Location = New System.Drawing.Point(620, 484)
        Me.txtChargesPaymentsSum.Name = "txtChargesPaymentsSum"
        Me.txtChargesPaymentsSum.Size = New System.Drawing.Size(156, 20)
        Me.txtChargesPaymentsSum.TabIndex = 87
        '
        'CtlPerio1
        '
        Me.CtlPerio1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPerio1.Name = "CtlPerio1"
        Me.CtlPerio1.TabIndex = 88
        '
        'CtlIstorikoAstheni1
        '
        Me.CtlIstorikoAstheni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlIstorikoAstheni1.Name = "CtlIstorikoAstheni1"
        Me.CtlIstorikoAstheni1.TabIndex = 89
        '
        'CtlImageScanAndBrowse1
        '
        Me.CtlImageScanAndBrowse1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlImageScanAndBrowse1.Name = "CtlImageScanAndBrowse1"
        Me.CtlImageScanAndBrowse1.TabIndex = 90
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(536, 560)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 26)
        Me.btnSave.TabIndex = 91
        Me.btnSave.Text = "Save"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(624, 560)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 26)
        Me.btnDelete.TabIndex = 92
        Me.btnDelete.Text = "Delete"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(712, 560)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 26)
        Me.btnClose.TabIndex = 93
        Me.btnClose.Text = "Close"
        '
        'Randevou1
        '
        Me.Randevou1.DataSetName = "Charges"
        '
        'RecallsDataSet21
        '
        Me.RecallsDataSet21.DataSetName = "RecallsDataSet2"
        '
        'ChargesDataSet1
        '
        Me.ChargesDataSet1.DataSetName = "ChargesDataSet"
        Me.ChargesDataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTableCharges})
        '
        'DataTableCharges
        '
        Me.DataTableCharges.Columns.AddRange(New System.Data.DataColumn() {New System.Data.DataColumn("ID", GetType(Integer)), New System.Data.DataColumn("Host", GetType(Integer)), New System.Data.DataColumn("HostID", GetType(Integer)), New System.Data.DataColumn("TransactionDate", GetType(Date)), New System.Data.DataColumn("TheValue", GetType(Double)), New System.Data.DataColumn("Notes", GetType(String)), New System.Data.DataColumn("RelatedTreatmentID", GetType(Integer)), New System.Data.DataColumn("INVOICE_ID", GetType(Integer))})
        Me.DataTableCharges.TableName = "Charges"
        '
        'PaymentsDataset1
        '
        Me.PaymentsDataset1.DataSetName = "PaymentsDataset"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        '
        'frmAsthenis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 592)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmAsthenis"
        Me.Text = "Patient"
        CType(Me.PaymentsDataset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCharges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChargesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecallsDataSet21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Randevou1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPaymentsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridChargesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCharges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRecallsViewV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRecallsV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRandevouViewV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRandevouV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPaymentRecallDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRecallDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpTK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpPoli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpNomosPerioxi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpDieftinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAsfalistikoTameio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTheraponIatros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpSistisas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEpagelma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpMitronimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpPatronimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpOnoma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEponimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPagePerio.ResumeLayout(False)
        Me.TabPageIstorikoAdv.ResumeLayout(False)
        Me.TabPageEikonesSimeioseis.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

        'Handlers that the form's code names without a Handles clause
        AddHandler Me.LookUpEpagelma.GotFocus, AddressOf Me.LookUpEpagelma_GotFocus
        AddHandler Me.LookUpSistisas.GotFocus, AddressOf Me.LookUpSistisas_GotFocus
        AddHandler Me.LookUpDieftinsi.GotFocus, AddressOf Me.LookUp_Dieftinsi_Nomos_Poli_TK_GotFocus
        AddHandler Me.LookUpNomosPerioxi.GotFocus, AddressOf Me.LookUp_Dieftinsi_Nomos_Poli_TK_GotFocus
        AddHandler Me.LookUpPoli.GotFocus, AddressOf Me.LookUp_Dieftinsi_Nomos_Poli_TK_GotFocus
        AddHandler Me.LookUpTK.GotFocus, AddressOf Me.LookUp_Dieftinsi_Nomos_Poli_TK_GotFocus
        AddHandler Me.LookUpEponimo.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpOnoma.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpPatronimo.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpMitronimo.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpDieftinsi.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpNomosPerioxi.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpPoli.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpTK.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpEpagelma.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpSistisas.ProcessNewValue, AddressOf Me.LookUp_ProcessNewValue
        AddHandler Me.LookUpEponimo.EditValueChanged, AddressOf Me.OnomaEponimo_Changed
        AddHandler Me.LookUpOnoma.EditValueChanged, AddressOf Me.OnomaEponimo_Changed
        AddHandler Me.lblTheraponIatros.Click, AddressOf Me.lblTheraponIatros_Click
        'CheckedChanged, as Mono raises CheckStateChanged only when CheckState itself is set
        AddHandler Me.ChRecall.CheckedChanged, AddressOf Me.ChRecall_CheckStateChanged
        AddHandler Me.chPaymentRecall.CheckedChanged, AddressOf Me.ChPaymentRecall_CheckStateChanged
        AddHandler Me.GridRandevouViewV2.DoubleClick, AddressOf Me.GridRandevouViewV2_DoubleClick
        AddHandler Me.GridRandevouViewV2.CustomDrawCell, AddressOf Me.GridRandevouViewV2_CustomDrawCell
        AddHandler Me.GridRecallsViewV2.DoubleClick, AddressOf Me.GridRecallsViewV2_DoubleClick
        AddHandler Me.btnNewRandevou.Click, AddressOf Me.btnNewRandevou_Click
        AddHandler Me.btnDeleteRandevou.Click, AddressOf Me.btnDeleteRandevou_Click
        AddHandler Me.btnPrintRandevou.Click, AddressOf Me.btnPrintRandevou_Click
        AddHandler Me.btnNewRecall.Click, AddressOf Me.btnNewRecall_Click
        AddHandler Me.btnDeleteRecall.Click, AddressOf Me.btnDeleteRecall_Click
        AddHandler Me.CtlIstorikoAstheni1.DataChanged, AddressOf Me.CtlIstorikoAstheni1_DataChanged
        'Any edit of the card marks it as not saved
        AddHandler Me.LookUpEponimo.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpOnoma.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpPatronimo.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpMitronimo.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpDieftinsi.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpNomosPerioxi.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpPoli.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpTK.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpEpagelma.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.LookUpSistisas.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtTil1.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtTil2.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtTil3.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtTil4.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtGenisi.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtTaftotita.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtEmail.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtIstoselida.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.cboFylo.SelectedIndexChanged, AddressOf Me._DataChanged_
        AddHandler Me.cboTheraponIatros.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtAFM.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.txtAMKA.TextChanged, AddressOf Me._DataChanged_
        AddHandler Me.cboAsfalistikoTameio.EditValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.ChRecall.CheckedChanged, AddressOf Me._DataChanged_
        AddHandler Me.NumRecallDays.ValueChanged, AddressOf Me._DataChanged_
        AddHandler Me.chPaymentRecall.CheckedChanged, AddressOf Me._DataChanged_
        AddHandler Me.NumPaymentRecallDays.ValueChanged, AddressOf Me._DataChanged_

    End Sub

#End Region

End Class
