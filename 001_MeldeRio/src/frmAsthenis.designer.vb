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


#End Region

End Class
