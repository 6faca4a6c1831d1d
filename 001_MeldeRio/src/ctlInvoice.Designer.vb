<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlInvoice
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlInvoice))
        Me.LayoutControlBase = New DevExpress.XtraLayout.LayoutControl()
        Me.CheckEditChargePatient = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEditPatientBalance = New DevExpress.XtraEditors.TextEdit()
        Me.txtStatus = New DevExpress.XtraEditors.TextEdit()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEditPaymentMethods = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtUID = New DevExpress.XtraEditors.TextEdit()
        Me.txtMark = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEditPrivateNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.MemoEditPrintNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.btnAddTreatment = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEditSeriesType = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnVoidInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIssueInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPatientAddress = New DevExpress.XtraEditors.TextEdit()
        Me.txtPatientVAT = New DevExpress.XtraEditors.TextEdit()
        Me.txtProepilegmenosAsthenis = New DevExpress.XtraEditors.ButtonEdit()
        Me.DateEditIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtSerialNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtSeriesAbbreviation = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemMark = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupInvoiceItems = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemBtnClose = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemBtnIssueInvoice = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemBtnSave = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItemBtnCancelInvoice = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemBtnPrint = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemBtnDelete = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.HyperLinkEditQrUrl = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LayoutControlItemQrUrl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CtlInvoiceItems1 = New Invoice.ctlInvoiceItems()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DsSeries1 = New MainWrk.dsSeries()
        Me.DsPaymentMethods1 = New MainWrk.dsPaymentMethods()
        CType(Me.LayoutControlBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlBase.SuspendLayout()
        CType(Me.CheckEditChargePatient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPatientBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditPaymentMethods.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEditPrivateNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEditPrintNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSeriesType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPatientAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPatientVAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProepilegmenosAsthenis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditIssueDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditIssueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeriesAbbreviation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupInvoiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBtnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBtnIssueInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBtnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBtnCancelInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBtnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEditQrUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemQrUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSeries1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPaymentMethods1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlBase
        '
        Me.LayoutControlBase.Controls.Add(Me.HyperLinkEditQrUrl)
        Me.LayoutControlBase.Controls.Add(Me.CheckEditChargePatient)
        Me.LayoutControlBase.Controls.Add(Me.TextEditPatientBalance)
        Me.LayoutControlBase.Controls.Add(Me.txtStatus)
        Me.LayoutControlBase.Controls.Add(Me.btnDelete)
        Me.LayoutControlBase.Controls.Add(Me.LookUpEditPaymentMethods)
        Me.LayoutControlBase.Controls.Add(Me.txtUID)
        Me.LayoutControlBase.Controls.Add(Me.txtMark)
        Me.LayoutControlBase.Controls.Add(Me.MemoEditPrivateNotes)
        Me.LayoutControlBase.Controls.Add(Me.MemoEditPrintNotes)
        Me.LayoutControlBase.Controls.Add(Me.btnAddTreatment)
        Me.LayoutControlBase.Controls.Add(Me.CtlInvoiceItems1)
        Me.LayoutControlBase.Controls.Add(Me.LookUpEditSeriesType)
        Me.LayoutControlBase.Controls.Add(Me.btnVoidInvoice)
        Me.LayoutControlBase.Controls.Add(Me.btnPrint)
        Me.LayoutControlBase.Controls.Add(Me.btnSave)
        Me.LayoutControlBase.Controls.Add(Me.btnIssueInvoice)
        Me.LayoutControlBase.Controls.Add(Me.btnClose)
        Me.LayoutControlBase.Controls.Add(Me.txtPatientAddress)
        Me.LayoutControlBase.Controls.Add(Me.txtPatientVAT)
        Me.LayoutControlBase.Controls.Add(Me.txtProepilegmenosAsthenis)
        Me.LayoutControlBase.Controls.Add(Me.DateEditIssueDate)
        Me.LayoutControlBase.Controls.Add(Me.txtSerialNumber)
        Me.LayoutControlBase.Controls.Add(Me.txtSeriesAbbreviation)
        resources.ApplyResources(Me.LayoutControlBase, "LayoutControlBase")
        Me.LayoutControlBase.Name = "LayoutControlBase"
        Me.LayoutControlBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1220, 236, 310, 562)
        Me.LayoutControlBase.Root = Me.LayoutControlGroup1
        '
        'CheckEditChargePatient
        '
        resources.ApplyResources(Me.CheckEditChargePatient, "CheckEditChargePatient")
        Me.CheckEditChargePatient.Name = "CheckEditChargePatient"
        Me.CheckEditChargePatient.Properties.Caption = resources.GetString("CheckEditChargePatient.Properties.Caption")
        Me.CheckEditChargePatient.StyleController = Me.LayoutControlBase
        '
        'TextEditPatientBalance
        '
        resources.ApplyResources(Me.TextEditPatientBalance, "TextEditPatientBalance")
        Me.TextEditPatientBalance.Name = "TextEditPatientBalance"
        Me.TextEditPatientBalance.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditPatientBalance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditPatientBalance.Properties.ReadOnly = True
        Me.TextEditPatientBalance.StyleController = Me.LayoutControlBase
        '
        'txtStatus
        '
        resources.ApplyResources(Me.txtStatus, "txtStatus")
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Properties.ReadOnly = True
        Me.txtStatus.StyleController = Me.LayoutControlBase
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.StyleController = Me.LayoutControlBase
        '
        'LookUpEditPaymentMethods
        '
        resources.ApplyResources(Me.LookUpEditPaymentMethods, "LookUpEditPaymentMethods")
        Me.LookUpEditPaymentMethods.Name = "LookUpEditPaymentMethods"
        Me.LookUpEditPaymentMethods.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEditPaymentMethods.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LookUpEditPaymentMethods.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditPaymentMethods.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditPaymentMethods.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("LookUpEditPaymentMethods.Properties.Columns"), resources.GetString("LookUpEditPaymentMethods.Properties.Columns1"))})
        Me.LookUpEditPaymentMethods.Properties.NullText = resources.GetString("LookUpEditPaymentMethods.Properties.NullText")
        Me.LookUpEditPaymentMethods.Properties.ShowHeader = False
        Me.LookUpEditPaymentMethods.StyleController = Me.LayoutControlBase
        '
        'txtUID
        '
        resources.ApplyResources(Me.txtUID, "txtUID")
        Me.txtUID.Name = "txtUID"
        Me.txtUID.Properties.ReadOnly = True
        Me.txtUID.StyleController = Me.LayoutControlBase
        '
        'txtMark
        '
        resources.ApplyResources(Me.txtMark, "txtMark")
        Me.txtMark.Name = "txtMark"
        Me.txtMark.Properties.ReadOnly = True
        Me.txtMark.StyleController = Me.LayoutControlBase
        '
        'MemoEditPrivateNotes
        '
        resources.ApplyResources(Me.MemoEditPrivateNotes, "MemoEditPrivateNotes")
        Me.MemoEditPrivateNotes.Name = "MemoEditPrivateNotes"
        Me.MemoEditPrivateNotes.StyleController = Me.LayoutControlBase
        '
        'MemoEditPrintNotes
        '
        resources.ApplyResources(Me.MemoEditPrintNotes, "MemoEditPrintNotes")
        Me.MemoEditPrintNotes.Name = "MemoEditPrintNotes"
        Me.MemoEditPrintNotes.StyleController = Me.LayoutControlBase
        '
        'btnAddTreatment
        '
        resources.ApplyResources(Me.btnAddTreatment, "btnAddTreatment")
        Me.btnAddTreatment.Name = "btnAddTreatment"
        Me.btnAddTreatment.StyleController = Me.LayoutControlBase
        '
        'LookUpEditSeriesType
        '
        resources.ApplyResources(Me.LookUpEditSeriesType, "LookUpEditSeriesType")
        Me.LookUpEditSeriesType.Name = "LookUpEditSeriesType"
        Me.LookUpEditSeriesType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditSeriesType.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditSeriesType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("LookUpEditSeriesType.Properties.Columns"), resources.GetString("LookUpEditSeriesType.Properties.Columns1"), CType(resources.GetObject("LookUpEditSeriesType.Properties.Columns2"), Integer), CType(resources.GetObject("LookUpEditSeriesType.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("LookUpEditSeriesType.Properties.Columns4"), CType(resources.GetObject("LookUpEditSeriesType.Properties.Columns5"), Boolean), CType(resources.GetObject("LookUpEditSeriesType.Properties.Columns6"), DevExpress.Utils.HorzAlignment))})
        Me.LookUpEditSeriesType.Properties.NullText = resources.GetString("LookUpEditSeriesType.Properties.NullText")
        Me.LookUpEditSeriesType.Properties.ShowHeader = False
        Me.LookUpEditSeriesType.StyleController = Me.LayoutControlBase
        '
        'btnVoidInvoice
        '
        resources.ApplyResources(Me.btnVoidInvoice, "btnVoidInvoice")
        Me.btnVoidInvoice.Name = "btnVoidInvoice"
        Me.btnVoidInvoice.StyleController = Me.LayoutControlBase
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.printer_16x16
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.StyleController = Me.LayoutControlBase
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        Me.btnSave.StyleController = Me.LayoutControlBase
        '
        'btnIssueInvoice
        '
        Me.btnIssueInvoice.Appearance.Font = CType(resources.GetObject("btnIssueInvoice.Appearance.Font"), System.Drawing.Font)
        Me.btnIssueInvoice.Appearance.Options.UseFont = True
        resources.ApplyResources(Me.btnIssueInvoice, "btnIssueInvoice")
        Me.btnIssueInvoice.Name = "btnIssueInvoice"
        Me.btnIssueInvoice.StyleController = Me.LayoutControlBase
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.StyleController = Me.LayoutControlBase
        '
        'txtPatientAddress
        '
        resources.ApplyResources(Me.txtPatientAddress, "txtPatientAddress")
        Me.txtPatientAddress.Name = "txtPatientAddress"
        Me.txtPatientAddress.Properties.ReadOnly = True
        Me.txtPatientAddress.StyleController = Me.LayoutControlBase
        '
        'txtPatientVAT
        '
        resources.ApplyResources(Me.txtPatientVAT, "txtPatientVAT")
        Me.txtPatientVAT.Name = "txtPatientVAT"
        Me.txtPatientVAT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPatientVAT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPatientVAT.Properties.ReadOnly = True
        Me.txtPatientVAT.StyleController = Me.LayoutControlBase
        '
        'txtProepilegmenosAsthenis
        '
        resources.ApplyResources(Me.txtProepilegmenosAsthenis, "txtProepilegmenosAsthenis")
        Me.txtProepilegmenosAsthenis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtProepilegmenosAsthenis.Name = "txtProepilegmenosAsthenis"
        Me.txtProepilegmenosAsthenis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons1"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons2"), Integer), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons3"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons4"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons5"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons8"), resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons9"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons11"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons12"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons13"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons14"), Integer), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons15"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons16"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons17"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons18"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons19"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons20"), resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons21"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons22"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons23"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons24"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons25"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons26"), Integer), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons27"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons28"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons29"), Boolean), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons30"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons31"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("txtProepilegmenosAsthenis.Properties.Buttons32"), resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons33"), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons34"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("txtProepilegmenosAsthenis.Properties.Buttons35"), Boolean))})
        Me.txtProepilegmenosAsthenis.Properties.ReadOnly = True
        Me.txtProepilegmenosAsthenis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.txtProepilegmenosAsthenis.StyleController = Me.LayoutControlBase
        '
        'DateEditIssueDate
        '
        resources.ApplyResources(Me.DateEditIssueDate, "DateEditIssueDate")
        Me.DateEditIssueDate.Name = "DateEditIssueDate"
        Me.DateEditIssueDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DateEditIssueDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DateEditIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DateEditIssueDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditIssueDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditIssueDate.StyleController = Me.LayoutControlBase
        '
        'txtSerialNumber
        '
        resources.ApplyResources(Me.txtSerialNumber, "txtSerialNumber")
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSerialNumber.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSerialNumber.Properties.ReadOnly = True
        Me.txtSerialNumber.StyleController = Me.LayoutControlBase
        '
        'txtSeriesAbbreviation
        '
        resources.ApplyResources(Me.txtSeriesAbbreviation, "txtSeriesAbbreviation")
        Me.txtSeriesAbbreviation.Name = "txtSeriesAbbreviation"
        Me.txtSeriesAbbreviation.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSeriesAbbreviation.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSeriesAbbreviation.Properties.ReadOnly = True
        Me.txtSeriesAbbreviation.StyleController = Me.LayoutControlBase
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroupInvoiceItems, Me.LayoutControlItemBtnClose, Me.EmptySpaceItem2, Me.LayoutControlItemBtnIssueInvoice, Me.LayoutControlItemBtnSave, Me.SimpleSeparator1, Me.LayoutControlItemBtnCancelInvoice, Me.LayoutControlItemBtnPrint, Me.LayoutControlItemBtnDelete})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(875, 612)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItemMark, Me.LayoutControlItemUID, Me.LayoutControlItem17, Me.LayoutControlItem10, Me.LayoutControlItemQrUrl})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(855, 172)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem2.Control = Me.txtSeriesAbbreviation
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(298, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(117, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem3.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem3.Control = Me.txtSerialNumber
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(415, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(120, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(170, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem4.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem4.Control = Me.DateEditIssueDate
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(585, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(146, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(246, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LookUpEditSeriesType
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(146, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(298, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItemMark
        '
        Me.LayoutControlItemMark.Control = Me.txtMark
        resources.ApplyResources(Me.LayoutControlItemMark, "LayoutControlItemMark")
        Me.LayoutControlItemMark.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItemMark.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItemMark.MinSize = New System.Drawing.Size(50, 24)
        Me.LayoutControlItemMark.Name = "LayoutControlItemMark"
        Me.LayoutControlItemMark.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemMark.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemMark.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemMark.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItemMark.TextToControlDistance = 5
        '
        'LayoutControlItemUID
        '
        Me.LayoutControlItemUID.Control = Me.txtUID
        resources.ApplyResources(Me.LayoutControlItemUID, "LayoutControlItemUID")
        Me.LayoutControlItemUID.Location = New System.Drawing.Point(415, 80)
        Me.LayoutControlItemUID.Name = "LayoutControlItemUID"
        Me.LayoutControlItemUID.Size = New System.Drawing.Size(416, 24)
        Me.LayoutControlItemUID.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemUID.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItemUID.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem17.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem17.Control = Me.LookUpEditPaymentMethods
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(585, 40)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(146, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(246, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtStatus
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(298, 40)
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(855, 148)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtProepilegmenosAsthenis
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(679, 40)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem6.Control = Me.txtPatientVAT
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(679, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtPatientAddress
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(831, 40)
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem11.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem11.Control = Me.TextEditPatientBalance
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(534, 80)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.CheckEditChargePatient
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(534, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroupInvoiceItems
        '
        resources.ApplyResources(Me.LayoutControlGroupInvoiceItems, "LayoutControlGroupInvoiceItems")
        Me.LayoutControlGroupInvoiceItems.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlGroup4})
        Me.LayoutControlGroupInvoiceItems.Location = New System.Drawing.Point(0, 320)
        Me.LayoutControlGroupInvoiceItems.Name = "LayoutControlGroupInvoiceItems"
        Me.LayoutControlGroupInvoiceItems.Size = New System.Drawing.Size(855, 244)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnAddTreatment
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(831, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(831, 80)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.MemoEditPrintNotes
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(80, 36)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(404, 36)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.MemoEditPrivateNotes
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(404, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(403, 36)
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(142, 13)
        '
        'LayoutControlItemBtnClose
        '
        Me.LayoutControlItemBtnClose.Control = Me.btnClose
        resources.ApplyResources(Me.LayoutControlItemBtnClose, "LayoutControlItemBtnClose")
        Me.LayoutControlItemBtnClose.Location = New System.Drawing.Point(725, 566)
        Me.LayoutControlItemBtnClose.MaxSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnClose.MinSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnClose.Name = "LayoutControlItemBtnClose"
        Me.LayoutControlItemBtnClose.Size = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnClose.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemBtnClose.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemBtnClose.TextToControlDistance = 0
        Me.LayoutControlItemBtnClose.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(520, 566)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(75, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemBtnIssueInvoice
        '
        Me.LayoutControlItemBtnIssueInvoice.Control = Me.btnIssueInvoice
        resources.ApplyResources(Me.LayoutControlItemBtnIssueInvoice, "LayoutControlItemBtnIssueInvoice")
        Me.LayoutControlItemBtnIssueInvoice.Location = New System.Drawing.Point(0, 566)
        Me.LayoutControlItemBtnIssueInvoice.MaxSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnIssueInvoice.MinSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnIssueInvoice.Name = "LayoutControlItemBtnIssueInvoice"
        Me.LayoutControlItemBtnIssueInvoice.Size = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnIssueInvoice.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemBtnIssueInvoice.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemBtnIssueInvoice.TextToControlDistance = 0
        Me.LayoutControlItemBtnIssueInvoice.TextVisible = False
        '
        'LayoutControlItemBtnSave
        '
        Me.LayoutControlItemBtnSave.Control = Me.btnSave
        resources.ApplyResources(Me.LayoutControlItemBtnSave, "LayoutControlItemBtnSave")
        Me.LayoutControlItemBtnSave.Location = New System.Drawing.Point(130, 566)
        Me.LayoutControlItemBtnSave.MaxSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnSave.MinSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnSave.Name = "LayoutControlItemBtnSave"
        Me.LayoutControlItemBtnSave.Size = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnSave.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemBtnSave.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemBtnSave.TextToControlDistance = 0
        Me.LayoutControlItemBtnSave.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 564)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(855, 2)
        '
        'LayoutControlItemBtnCancelInvoice
        '
        Me.LayoutControlItemBtnCancelInvoice.Control = Me.btnVoidInvoice
        resources.ApplyResources(Me.LayoutControlItemBtnCancelInvoice, "LayoutControlItemBtnCancelInvoice")
        Me.LayoutControlItemBtnCancelInvoice.Location = New System.Drawing.Point(390, 566)
        Me.LayoutControlItemBtnCancelInvoice.MaxSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnCancelInvoice.MinSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnCancelInvoice.Name = "LayoutControlItemBtnCancelInvoice"
        Me.LayoutControlItemBtnCancelInvoice.Size = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnCancelInvoice.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemBtnCancelInvoice.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemBtnCancelInvoice.TextToControlDistance = 0
        Me.LayoutControlItemBtnCancelInvoice.TextVisible = False
        '
        'LayoutControlItemBtnPrint
        '
        Me.LayoutControlItemBtnPrint.Control = Me.btnPrint
        resources.ApplyResources(Me.LayoutControlItemBtnPrint, "LayoutControlItemBtnPrint")
        Me.LayoutControlItemBtnPrint.Location = New System.Drawing.Point(260, 566)
        Me.LayoutControlItemBtnPrint.MaxSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnPrint.MinSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnPrint.Name = "LayoutControlItemBtnPrint"
        Me.LayoutControlItemBtnPrint.Size = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnPrint.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemBtnPrint.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemBtnPrint.TextToControlDistance = 0
        Me.LayoutControlItemBtnPrint.TextVisible = False
        '
        'LayoutControlItemBtnDelete
        '
        Me.LayoutControlItemBtnDelete.Control = Me.btnDelete
        resources.ApplyResources(Me.LayoutControlItemBtnDelete, "LayoutControlItemBtnDelete")
        Me.LayoutControlItemBtnDelete.Location = New System.Drawing.Point(595, 566)
        Me.LayoutControlItemBtnDelete.MaxSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnDelete.MinSize = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnDelete.Name = "LayoutControlItemBtnDelete"
        Me.LayoutControlItemBtnDelete.Size = New System.Drawing.Size(130, 26)
        Me.LayoutControlItemBtnDelete.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemBtnDelete.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemBtnDelete.TextToControlDistance = 0
        Me.LayoutControlItemBtnDelete.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtMark
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(50, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItemMark"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'HyperLinkEditQrUrl
        '
        resources.ApplyResources(Me.HyperLinkEditQrUrl, "HyperLinkEditQrUrl")
        Me.HyperLinkEditQrUrl.Name = "HyperLinkEditQrUrl"
        Me.HyperLinkEditQrUrl.Properties.ReadOnly = True
        Me.HyperLinkEditQrUrl.StyleController = Me.LayoutControlBase
        '
        'LayoutControlItemQrUrl
        '
        Me.LayoutControlItemQrUrl.Control = Me.HyperLinkEditQrUrl
        resources.ApplyResources(Me.LayoutControlItemQrUrl, "LayoutControlItemQrUrl")
        Me.LayoutControlItemQrUrl.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItemQrUrl.Name = "LayoutControlItemQrUrl"
        Me.LayoutControlItemQrUrl.Size = New System.Drawing.Size(831, 24)
        Me.LayoutControlItemQrUrl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemQrUrl.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItemQrUrl.TextToControlDistance = 5
        '
        'CtlInvoiceItems1
        '
        Me.CtlInvoiceItems1.EditableGrid = True
        resources.ApplyResources(Me.CtlInvoiceItems1, "CtlInvoiceItems1")
        Me.CtlInvoiceItems1.Name = "CtlInvoiceItems1"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CtlInvoiceItems1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(831, 94)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'DsSeries1
        '
        Me.DsSeries1.DataSetName = "dsSeries"
        Me.DsSeries1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsPaymentMethods1
        '
        Me.DsPaymentMethods1.DataSetName = "dsPaymentMethods"
        Me.DsPaymentMethods1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ctlInvoice
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControlBase)
        Me.Name = "ctlInvoice"
        CType(Me.LayoutControlBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlBase.ResumeLayout(False)
        CType(Me.CheckEditChargePatient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPatientBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditPaymentMethods.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEditPrivateNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEditPrintNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSeriesType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPatientAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPatientVAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProepilegmenosAsthenis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditIssueDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeriesAbbreviation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupInvoiceItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBtnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBtnIssueInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBtnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBtnCancelInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBtnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEditQrUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemQrUrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSeries1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPaymentMethods1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DateEditIssueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtSerialNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSeriesAbbreviation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtProepilegmenosAsthenis As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPatientAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPatientVAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroupInvoiceItems As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItemBtnClose As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIssueInvoice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItemBtnIssueInvoice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemBtnSave As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItemBtnPrint As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnVoidInvoice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItemBtnCancelInvoice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LookUpEditSeriesType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DsSeries1 As MainWrk.dsSeries
    Friend WithEvents CtlInvoiceItems1 As Invoice.ctlInvoiceItems
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAddTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoEditPrintNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoEditPrivateNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtUID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItemMark As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemUID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpEditPaymentMethods As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DsPaymentMethods1 As MainWrk.dsPaymentMethods
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItemBtnDelete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtStatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditChargePatient As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEditPatientBalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HyperLinkEditQrUrl As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LayoutControlItemQrUrl As DevExpress.XtraLayout.LayoutControlItem
End Class
