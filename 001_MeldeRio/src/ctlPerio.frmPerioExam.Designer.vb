<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPerioExam
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPerioExam))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chSkipped = New DevExpress.XtraEditors.CheckEdit()
        Me.chSuppuration = New DevExpress.XtraEditors.CheckEdit()
        Me.chPlaque = New DevExpress.XtraEditors.CheckEdit()
        Me.chBleeding = New DevExpress.XtraEditors.CheckEdit()
        Me.chPrognosis = New DevExpress.XtraEditors.CheckEdit()
        Me.chMobility = New DevExpress.XtraEditors.CheckEdit()
        Me.chDiagnosis = New DevExpress.XtraEditors.CheckEdit()
        Me.chCalculus = New DevExpress.XtraEditors.CheckEdit()
        Me.chFurcation = New DevExpress.XtraEditors.CheckEdit()
        Me.chRecession = New DevExpress.XtraEditors.CheckEdit()
        Me.chPD = New DevExpress.XtraEditors.CheckEdit()
        Me.cboExams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.cboProvider = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtExamDate = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutGrpAntigrafiMetr = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutGrpMetriseis = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutGrpStoixeiaEkset = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutProvider = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chSkipped.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chSuppuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPlaque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chBleeding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPrognosis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chMobility.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chDiagnosis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chCalculus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chFurcation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chRecession.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboExams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExamDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExamDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGrpAntigrafiMetr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGrpMetriseis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGrpStoixeiaEkset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AccessibleDescription = Nothing
        Me.LayoutControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.LayoutControl1, "LayoutControl1")
        Me.LayoutControl1.BackgroundImage = Nothing
        Me.LayoutControl1.Controls.Add(Me.chSkipped)
        Me.LayoutControl1.Controls.Add(Me.chSuppuration)
        Me.LayoutControl1.Controls.Add(Me.chPlaque)
        Me.LayoutControl1.Controls.Add(Me.chBleeding)
        Me.LayoutControl1.Controls.Add(Me.chPrognosis)
        Me.LayoutControl1.Controls.Add(Me.chMobility)
        Me.LayoutControl1.Controls.Add(Me.chDiagnosis)
        Me.LayoutControl1.Controls.Add(Me.chCalculus)
        Me.LayoutControl1.Controls.Add(Me.chFurcation)
        Me.LayoutControl1.Controls.Add(Me.chRecession)
        Me.LayoutControl1.Controls.Add(Me.chPD)
        Me.LayoutControl1.Controls.Add(Me.cboExams)
        Me.LayoutControl1.Controls.Add(Me.btnDelete)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnSave)
        Me.LayoutControl1.Controls.Add(Me.txtNotes)
        Me.LayoutControl1.Controls.Add(Me.cboProvider)
        Me.LayoutControl1.Controls.Add(Me.dtExamDate)
        Me.LayoutControl1.Font = Nothing
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chSkipped
        '
        resources.ApplyResources(Me.chSkipped, "chSkipped")
        Me.chSkipped.BackgroundImage = Nothing
        Me.chSkipped.Name = "chSkipped"
        Me.chSkipped.Properties.AccessibleDescription = Nothing
        Me.chSkipped.Properties.AccessibleName = Nothing
        Me.chSkipped.Properties.AutoHeight = CType(resources.GetObject("chSkipped.Properties.AutoHeight"), Boolean)
        Me.chSkipped.Properties.Caption = resources.GetString("chSkipped.Properties.Caption")
        Me.chSkipped.Properties.DisplayValueChecked = resources.GetString("chSkipped.Properties.DisplayValueChecked")
        Me.chSkipped.Properties.DisplayValueGrayed = resources.GetString("chSkipped.Properties.DisplayValueGrayed")
        Me.chSkipped.Properties.DisplayValueUnchecked = resources.GetString("chSkipped.Properties.DisplayValueUnchecked")
        Me.chSkipped.StyleController = Me.LayoutControl1
        '
        'chSuppuration
        '
        resources.ApplyResources(Me.chSuppuration, "chSuppuration")
        Me.chSuppuration.BackgroundImage = Nothing
        Me.chSuppuration.Name = "chSuppuration"
        Me.chSuppuration.Properties.AccessibleDescription = Nothing
        Me.chSuppuration.Properties.AccessibleName = Nothing
        Me.chSuppuration.Properties.AutoHeight = CType(resources.GetObject("chSuppuration.Properties.AutoHeight"), Boolean)
        Me.chSuppuration.Properties.Caption = resources.GetString("chSuppuration.Properties.Caption")
        Me.chSuppuration.Properties.DisplayValueChecked = resources.GetString("chSuppuration.Properties.DisplayValueChecked")
        Me.chSuppuration.Properties.DisplayValueGrayed = resources.GetString("chSuppuration.Properties.DisplayValueGrayed")
        Me.chSuppuration.Properties.DisplayValueUnchecked = resources.GetString("chSuppuration.Properties.DisplayValueUnchecked")
        Me.chSuppuration.StyleController = Me.LayoutControl1
        '
        'chPlaque
        '
        resources.ApplyResources(Me.chPlaque, "chPlaque")
        Me.chPlaque.BackgroundImage = Nothing
        Me.chPlaque.Name = "chPlaque"
        Me.chPlaque.Properties.AccessibleDescription = Nothing
        Me.chPlaque.Properties.AccessibleName = Nothing
        Me.chPlaque.Properties.AutoHeight = CType(resources.GetObject("chPlaque.Properties.AutoHeight"), Boolean)
        Me.chPlaque.Properties.Caption = resources.GetString("chPlaque.Properties.Caption")
        Me.chPlaque.Properties.DisplayValueChecked = resources.GetString("chPlaque.Properties.DisplayValueChecked")
        Me.chPlaque.Properties.DisplayValueGrayed = resources.GetString("chPlaque.Properties.DisplayValueGrayed")
        Me.chPlaque.Properties.DisplayValueUnchecked = resources.GetString("chPlaque.Properties.DisplayValueUnchecked")
        Me.chPlaque.StyleController = Me.LayoutControl1
        '
        'chBleeding
        '
        resources.ApplyResources(Me.chBleeding, "chBleeding")
        Me.chBleeding.BackgroundImage = Nothing
        Me.chBleeding.Name = "chBleeding"
        Me.chBleeding.Properties.AccessibleDescription = Nothing
        Me.chBleeding.Properties.AccessibleName = Nothing
        Me.chBleeding.Properties.AutoHeight = CType(resources.GetObject("chBleeding.Properties.AutoHeight"), Boolean)
        Me.chBleeding.Properties.Caption = resources.GetString("chBleeding.Properties.Caption")
        Me.chBleeding.Properties.DisplayValueChecked = resources.GetString("chBleeding.Properties.DisplayValueChecked")
        Me.chBleeding.Properties.DisplayValueGrayed = resources.GetString("chBleeding.Properties.DisplayValueGrayed")
        Me.chBleeding.Properties.DisplayValueUnchecked = resources.GetString("chBleeding.Properties.DisplayValueUnchecked")
        Me.chBleeding.StyleController = Me.LayoutControl1
        '
        'chPrognosis
        '
        resources.ApplyResources(Me.chPrognosis, "chPrognosis")
        Me.chPrognosis.BackgroundImage = Nothing
        Me.chPrognosis.Name = "chPrognosis"
        Me.chPrognosis.Properties.AccessibleDescription = Nothing
        Me.chPrognosis.Properties.AccessibleName = Nothing
        Me.chPrognosis.Properties.AutoHeight = CType(resources.GetObject("chPrognosis.Properties.AutoHeight"), Boolean)
        Me.chPrognosis.Properties.Caption = resources.GetString("chPrognosis.Properties.Caption")
        Me.chPrognosis.Properties.DisplayValueChecked = resources.GetString("chPrognosis.Properties.DisplayValueChecked")
        Me.chPrognosis.Properties.DisplayValueGrayed = resources.GetString("chPrognosis.Properties.DisplayValueGrayed")
        Me.chPrognosis.Properties.DisplayValueUnchecked = resources.GetString("chPrognosis.Properties.DisplayValueUnchecked")
        Me.chPrognosis.StyleController = Me.LayoutControl1
        '
        'chMobility
        '
        resources.ApplyResources(Me.chMobility, "chMobility")
        Me.chMobility.BackgroundImage = Nothing
        Me.chMobility.Name = "chMobility"
        Me.chMobility.Properties.AccessibleDescription = Nothing
        Me.chMobility.Properties.AccessibleName = Nothing
        Me.chMobility.Properties.AutoHeight = CType(resources.GetObject("chMobility.Properties.AutoHeight"), Boolean)
        Me.chMobility.Properties.Caption = resources.GetString("chMobility.Properties.Caption")
        Me.chMobility.Properties.DisplayValueChecked = resources.GetString("chMobility.Properties.DisplayValueChecked")
        Me.chMobility.Properties.DisplayValueGrayed = resources.GetString("chMobility.Properties.DisplayValueGrayed")
        Me.chMobility.Properties.DisplayValueUnchecked = resources.GetString("chMobility.Properties.DisplayValueUnchecked")
        Me.chMobility.StyleController = Me.LayoutControl1
        '
        'chDiagnosis
        '
        resources.ApplyResources(Me.chDiagnosis, "chDiagnosis")
        Me.chDiagnosis.BackgroundImage = Nothing
        Me.chDiagnosis.Name = "chDiagnosis"
        Me.chDiagnosis.Properties.AccessibleDescription = Nothing
        Me.chDiagnosis.Properties.AccessibleName = Nothing
        Me.chDiagnosis.Properties.AutoHeight = CType(resources.GetObject("chDiagnosis.Properties.AutoHeight"), Boolean)
        Me.chDiagnosis.Properties.Caption = resources.GetString("chDiagnosis.Properties.Caption")
        Me.chDiagnosis.Properties.DisplayValueChecked = resources.GetString("chDiagnosis.Properties.DisplayValueChecked")
        Me.chDiagnosis.Properties.DisplayValueGrayed = resources.GetString("chDiagnosis.Properties.DisplayValueGrayed")
        Me.chDiagnosis.Properties.DisplayValueUnchecked = resources.GetString("chDiagnosis.Properties.DisplayValueUnchecked")
        Me.chDiagnosis.StyleController = Me.LayoutControl1
        '
        'chCalculus
        '
        resources.ApplyResources(Me.chCalculus, "chCalculus")
        Me.chCalculus.BackgroundImage = Nothing
        Me.chCalculus.Name = "chCalculus"
        Me.chCalculus.Properties.AccessibleDescription = Nothing
        Me.chCalculus.Properties.AccessibleName = Nothing
        Me.chCalculus.Properties.AutoHeight = CType(resources.GetObject("chCalculus.Properties.AutoHeight"), Boolean)
        Me.chCalculus.Properties.Caption = resources.GetString("chCalculus.Properties.Caption")
        Me.chCalculus.Properties.DisplayValueChecked = resources.GetString("chCalculus.Properties.DisplayValueChecked")
        Me.chCalculus.Properties.DisplayValueGrayed = resources.GetString("chCalculus.Properties.DisplayValueGrayed")
        Me.chCalculus.Properties.DisplayValueUnchecked = resources.GetString("chCalculus.Properties.DisplayValueUnchecked")
        Me.chCalculus.StyleController = Me.LayoutControl1
        '
        'chFurcation
        '
        resources.ApplyResources(Me.chFurcation, "chFurcation")
        Me.chFurcation.BackgroundImage = Nothing
        Me.chFurcation.Name = "chFurcation"
        Me.chFurcation.Properties.AccessibleDescription = Nothing
        Me.chFurcation.Properties.AccessibleName = Nothing
        Me.chFurcation.Properties.AutoHeight = CType(resources.GetObject("chFurcation.Properties.AutoHeight"), Boolean)
        Me.chFurcation.Properties.Caption = resources.GetString("chFurcation.Properties.Caption")
        Me.chFurcation.Properties.DisplayValueChecked = resources.GetString("chFurcation.Properties.DisplayValueChecked")
        Me.chFurcation.Properties.DisplayValueGrayed = resources.GetString("chFurcation.Properties.DisplayValueGrayed")
        Me.chFurcation.Properties.DisplayValueUnchecked = resources.GetString("chFurcation.Properties.DisplayValueUnchecked")
        Me.chFurcation.StyleController = Me.LayoutControl1
        '
        'chRecession
        '
        resources.ApplyResources(Me.chRecession, "chRecession")
        Me.chRecession.BackgroundImage = Nothing
        Me.chRecession.Name = "chRecession"
        Me.chRecession.Properties.AccessibleDescription = Nothing
        Me.chRecession.Properties.AccessibleName = Nothing
        Me.chRecession.Properties.AutoHeight = CType(resources.GetObject("chRecession.Properties.AutoHeight"), Boolean)
        Me.chRecession.Properties.Caption = resources.GetString("chRecession.Properties.Caption")
        Me.chRecession.Properties.DisplayValueChecked = resources.GetString("chRecession.Properties.DisplayValueChecked")
        Me.chRecession.Properties.DisplayValueGrayed = resources.GetString("chRecession.Properties.DisplayValueGrayed")
        Me.chRecession.Properties.DisplayValueUnchecked = resources.GetString("chRecession.Properties.DisplayValueUnchecked")
        Me.chRecession.StyleController = Me.LayoutControl1
        '
        'chPD
        '
        resources.ApplyResources(Me.chPD, "chPD")
        Me.chPD.BackgroundImage = Nothing
        Me.chPD.Name = "chPD"
        Me.chPD.Properties.AccessibleDescription = Nothing
        Me.chPD.Properties.AccessibleName = Nothing
        Me.chPD.Properties.AutoHeight = CType(resources.GetObject("chPD.Properties.AutoHeight"), Boolean)
        Me.chPD.Properties.Caption = resources.GetString("chPD.Properties.Caption")
        Me.chPD.Properties.DisplayValueChecked = resources.GetString("chPD.Properties.DisplayValueChecked")
        Me.chPD.Properties.DisplayValueGrayed = resources.GetString("chPD.Properties.DisplayValueGrayed")
        Me.chPD.Properties.DisplayValueUnchecked = resources.GetString("chPD.Properties.DisplayValueUnchecked")
        Me.chPD.StyleController = Me.LayoutControl1
        '
        'cboExams
        '
        resources.ApplyResources(Me.cboExams, "cboExams")
        Me.cboExams.BackgroundImage = Nothing
        Me.cboExams.EditValue = Nothing
        Me.cboExams.Name = "cboExams"
        Me.cboExams.Properties.AccessibleDescription = Nothing
        Me.cboExams.Properties.AccessibleName = Nothing
        Me.cboExams.Properties.AutoHeight = CType(resources.GetObject("cboExams.Properties.AutoHeight"), Boolean)
        Me.cboExams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboExams.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboExams.Properties.NullValuePrompt = resources.GetString("cboExams.Properties.NullValuePrompt")
        Me.cboExams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboExams.StyleController = Me.LayoutControl1
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleDescription = Nothing
        Me.btnDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.BackgroundImage = Nothing
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.StyleController = Me.LayoutControl1
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.BackgroundImage = Nothing
        Me.btnClose.Name = "btnClose"
        Me.btnClose.StyleController = Me.LayoutControl1
        '
        'btnSave
        '
        Me.btnSave.AccessibleDescription = Nothing
        Me.btnSave.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.BackgroundImage = Nothing
        Me.btnSave.Name = "btnSave"
        Me.btnSave.StyleController = Me.LayoutControl1
        '
        'txtNotes
        '
        resources.ApplyResources(Me.txtNotes, "txtNotes")
        Me.txtNotes.BackgroundImage = Nothing
        Me.txtNotes.EditValue = Nothing
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Properties.AccessibleDescription = Nothing
        Me.txtNotes.Properties.AccessibleName = Nothing
        Me.txtNotes.Properties.NullValuePrompt = resources.GetString("txtNotes.Properties.NullValuePrompt")
        Me.txtNotes.StyleController = Me.LayoutControl1
        '
        'cboProvider
        '
        resources.ApplyResources(Me.cboProvider, "cboProvider")
        Me.cboProvider.BackgroundImage = Nothing
        Me.cboProvider.EditValue = Nothing
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Properties.AccessibleDescription = Nothing
        Me.cboProvider.Properties.AccessibleName = Nothing
        Me.cboProvider.Properties.AutoHeight = CType(resources.GetObject("cboProvider.Properties.AutoHeight"), Boolean)
        Me.cboProvider.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboProvider.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboProvider.Properties.NullValuePrompt = resources.GetString("cboProvider.Properties.NullValuePrompt")
        Me.cboProvider.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboProvider.StyleController = Me.LayoutControl1
        '
        'dtExamDate
        '
        resources.ApplyResources(Me.dtExamDate, "dtExamDate")
        Me.dtExamDate.BackgroundImage = Nothing
        Me.dtExamDate.EditValue = Nothing
        Me.dtExamDate.Name = "dtExamDate"
        Me.dtExamDate.Properties.AccessibleDescription = Nothing
        Me.dtExamDate.Properties.AccessibleName = Nothing
        Me.dtExamDate.Properties.AutoHeight = CType(resources.GetObject("dtExamDate.Properties.AutoHeight"), Boolean)
        Me.dtExamDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtExamDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtExamDate.Properties.DisplayFormat.FormatString = "D"
        Me.dtExamDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtExamDate.Properties.Mask.AutoComplete = CType(resources.GetObject("dtExamDate.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtExamDate.Properties.Mask.BeepOnError = CType(resources.GetObject("dtExamDate.Properties.Mask.BeepOnError"), Boolean)
        Me.dtExamDate.Properties.Mask.EditMask = resources.GetString("dtExamDate.Properties.Mask.EditMask")
        Me.dtExamDate.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtExamDate.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtExamDate.Properties.Mask.MaskType = CType(resources.GetObject("dtExamDate.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtExamDate.Properties.Mask.PlaceHolder = CType(resources.GetObject("dtExamDate.Properties.Mask.PlaceHolder"), Char)
        Me.dtExamDate.Properties.Mask.SaveLiteral = CType(resources.GetObject("dtExamDate.Properties.Mask.SaveLiteral"), Boolean)
        Me.dtExamDate.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtExamDate.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtExamDate.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtExamDate.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtExamDate.Properties.NullValuePrompt = resources.GetString("dtExamDate.Properties.NullValuePrompt")
        Me.dtExamDate.Properties.VistaTimeProperties.AccessibleDescription = Nothing
        Me.dtExamDate.Properties.VistaTimeProperties.AccessibleName = Nothing
        Me.dtExamDate.Properties.VistaTimeProperties.AutoHeight = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.AutoHeight"), Boolean)
        Me.dtExamDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.AutoComplete = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.BeepOnError = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.BeepOnError"), Boolean)
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.EditMask = resources.GetString("dtExamDate.Properties.VistaTimeProperties.Mask.EditMask")
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.MaskType = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.PlaceHolder = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.PlaceHolder"), Char)
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.SaveLiteral = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.SaveLiteral"), Boolean)
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtExamDate.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtExamDate.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtExamDate.Properties.VistaTimeProperties.NullValuePrompt = resources.GetString("dtExamDate.Properties.VistaTimeProperties.NullValuePrompt")
        Me.dtExamDate.StyleController = Me.LayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.SimpleSeparator2, Me.LayoutGrpAntigrafiMetr, Me.LayoutGrpStoixeiaEkset})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(704, 408)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnSave
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 353)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 35)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(84, 35)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(251, 35)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnClose
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(467, 353)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 35)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(63, 35)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(217, 35)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnDelete
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(251, 353)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 35)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(71, 35)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(216, 35)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'SimpleSeparator2
        '
        resources.ApplyResources(Me.SimpleSeparator2, "SimpleSeparator2")
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 351)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(684, 2)
        Me.SimpleSeparator2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutGrpAntigrafiMetr
        '
        resources.ApplyResources(Me.LayoutGrpAntigrafiMetr, "LayoutGrpAntigrafiMetr")
        Me.LayoutGrpAntigrafiMetr.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutGrpMetriseis})
        Me.LayoutGrpAntigrafiMetr.Location = New System.Drawing.Point(371, 0)
        Me.LayoutGrpAntigrafiMetr.Name = "LayoutGrpAntigrafiMetr"
        Me.LayoutGrpAntigrafiMetr.Size = New System.Drawing.Size(313, 351)
        Me.LayoutGrpAntigrafiMetr.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem2.Control = Me.cboExams
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 238)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(289, 69)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutGrpMetriseis
        '
        resources.ApplyResources(Me.LayoutGrpMetriseis, "LayoutGrpMetriseis")
        Me.LayoutGrpMetriseis.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem10, Me.LayoutControlItem12})
        Me.LayoutGrpMetriseis.Location = New System.Drawing.Point(0, 24)
        Me.LayoutGrpMetriseis.Name = "LayoutGrpMetriseis"
        Me.LayoutGrpMetriseis.Size = New System.Drawing.Size(289, 214)
        Me.LayoutGrpMetriseis.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 2)
        Me.LayoutGrpMetriseis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chBleeding
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(108, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chPD
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(61, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(108, 30)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chRecession
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(61, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(108, 30)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chCalculus
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(108, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chPlaque
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(108, 60)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chFurcation
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(61, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(108, 30)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chMobility
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(61, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(108, 30)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.chSuppuration
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(108, 90)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chSkipped
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(108, 120)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(157, 23)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chDiagnosis
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(108, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chPrognosis
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(265, 23)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutGrpStoixeiaEkset
        '
        resources.ApplyResources(Me.LayoutGrpStoixeiaEkset, "LayoutGrpStoixeiaEkset")
        Me.LayoutGrpStoixeiaEkset.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutProvider, Me.LayoutControlItem3})
        Me.LayoutGrpStoixeiaEkset.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGrpStoixeiaEkset.Name = "LayoutGrpStoixeiaEkset"
        Me.LayoutGrpStoixeiaEkset.Size = New System.Drawing.Size(371, 351)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dtExamDate
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(347, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutProvider
        '
        Me.LayoutProvider.Control = Me.cboProvider
        resources.ApplyResources(Me.LayoutProvider, "LayoutProvider")
        Me.LayoutProvider.Location = New System.Drawing.Point(0, 24)
        Me.LayoutProvider.Name = "LayoutProvider"
        Me.LayoutProvider.Size = New System.Drawing.Size(347, 24)
        Me.LayoutProvider.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem3.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem3.Control = Me.txtNotes
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(347, 259)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(62, 13)
        '
        'frmPerioExam
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPerioExam"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chSkipped.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chSuppuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPlaque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chBleeding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPrognosis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chMobility.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chDiagnosis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chCalculus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chFurcation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chRecession.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboExams.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExamDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExamDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGrpAntigrafiMetr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGrpMetriseis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGrpStoixeiaEkset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents dtExamDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cboProvider As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents chDiagnosis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chFurcation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chRecession As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chPD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboExams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutGrpAntigrafiMetr As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutGrpStoixeiaEkset As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutProvider As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chPlaque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chCalculus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chBleeding As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chPrognosis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chMobility As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chSkipped As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chSuppuration As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutGrpMetriseis As DevExpress.XtraLayout.LayoutControlGroup
End Class
