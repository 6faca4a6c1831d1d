<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppointmentEditDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAppointmentEditDialog))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.LayoutControlMain = New DevExpress.XtraLayout.LayoutControl
        Me.txtArVivliouAsthenwn = New DevExpress.XtraEditors.TextEdit
        Me.cboLabel = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.cboOperatory = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtSimioseis = New DevExpress.XtraEditors.MemoEdit
        Me.cboKatastasi = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ChkAutoKatastasi = New DevExpress.XtraEditors.CheckEdit
        Me.ChkAutoDelete = New DevExpress.XtraEditors.CheckEdit
        Me.timeEnd = New DevExpress.XtraEditors.TimeEdit
        Me.checkAllDay = New DevExpress.XtraEditors.CheckEdit
        Me.timeStart = New DevExpress.XtraEditors.TimeEdit
        Me.dtEnd = New DevExpress.XtraEditors.DateEdit
        Me.dtStart = New DevExpress.XtraEditors.DateEdit
        Me.cboProvider = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtOnomateponimo = New DevExpress.XtraEditors.ButtonEdit
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlGroupMain = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItembtnSave = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator
        Me.LayoutControlItembtnClose = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItembtnDelete = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItemEpilogiAstheni = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItemProvider = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItemEnarksiDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItemLiksiDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItemEnarksiTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItemLiksiTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItemLiksi = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItemOperatory = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMain.SuspendLayout()
        CType(Me.txtArVivliouAsthenwn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOperatory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSimioseis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKatastasi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAutoKatastasi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAutoDelete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timeEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkAllDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnomateponimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItembtnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItembtnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItembtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEpilogiAstheni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEnarksiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLiksiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEnarksiTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLiksiTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemLiksi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOperatory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlMain
        '
        Me.LayoutControlMain.AccessibleDescription = Nothing
        Me.LayoutControlMain.AccessibleName = Nothing
        resources.ApplyResources(Me.LayoutControlMain, "LayoutControlMain")
        Me.LayoutControlMain.BackgroundImage = Nothing
        Me.LayoutControlMain.Controls.Add(Me.txtArVivliouAsthenwn)
        Me.LayoutControlMain.Controls.Add(Me.cboLabel)
        Me.LayoutControlMain.Controls.Add(Me.cboOperatory)
        Me.LayoutControlMain.Controls.Add(Me.txtSimioseis)
        Me.LayoutControlMain.Controls.Add(Me.cboKatastasi)
        Me.LayoutControlMain.Controls.Add(Me.ChkAutoKatastasi)
        Me.LayoutControlMain.Controls.Add(Me.ChkAutoDelete)
        Me.LayoutControlMain.Controls.Add(Me.timeEnd)
        Me.LayoutControlMain.Controls.Add(Me.checkAllDay)
        Me.LayoutControlMain.Controls.Add(Me.timeStart)
        Me.LayoutControlMain.Controls.Add(Me.dtEnd)
        Me.LayoutControlMain.Controls.Add(Me.dtStart)
        Me.LayoutControlMain.Controls.Add(Me.cboProvider)
        Me.LayoutControlMain.Controls.Add(Me.txtOnomateponimo)
        Me.LayoutControlMain.Controls.Add(Me.btnOK)
        Me.LayoutControlMain.Controls.Add(Me.btnClose)
        Me.LayoutControlMain.Controls.Add(Me.btnDelete)
        Me.LayoutControlMain.Font = Nothing
        Me.LayoutControlMain.Name = "LayoutControlMain"
        Me.LayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControlMain.Root = Me.LayoutControlGroupMain
        '
        'txtArVivliouAsthenwn
        '
        resources.ApplyResources(Me.txtArVivliouAsthenwn, "txtArVivliouAsthenwn")
        Me.txtArVivliouAsthenwn.BackgroundImage = Nothing
        Me.txtArVivliouAsthenwn.EditValue = Nothing
        Me.txtArVivliouAsthenwn.Name = "txtArVivliouAsthenwn"
        Me.txtArVivliouAsthenwn.Properties.AccessibleDescription = Nothing
        Me.txtArVivliouAsthenwn.Properties.AccessibleName = Nothing
        Me.txtArVivliouAsthenwn.Properties.AutoHeight = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.AutoHeight"), Boolean)
        Me.txtArVivliouAsthenwn.Properties.Mask.AutoComplete = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.txtArVivliouAsthenwn.Properties.Mask.BeepOnError = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.BeepOnError"), Boolean)
        Me.txtArVivliouAsthenwn.Properties.Mask.EditMask = resources.GetString("txtArVivliouAsthenwn.Properties.Mask.EditMask")
        Me.txtArVivliouAsthenwn.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.txtArVivliouAsthenwn.Properties.Mask.MaskType = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.txtArVivliouAsthenwn.Properties.Mask.PlaceHolder = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.PlaceHolder"), Char)
        Me.txtArVivliouAsthenwn.Properties.Mask.SaveLiteral = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.SaveLiteral"), Boolean)
        Me.txtArVivliouAsthenwn.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.txtArVivliouAsthenwn.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.txtArVivliouAsthenwn.Properties.MaxLength = 20
        Me.txtArVivliouAsthenwn.Properties.NullValuePrompt = resources.GetString("txtArVivliouAsthenwn.Properties.NullValuePrompt")
        Me.txtArVivliouAsthenwn.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("txtArVivliouAsthenwn.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.txtArVivliouAsthenwn.StyleController = Me.LayoutControlMain
        '
        'cboLabel
        '
        resources.ApplyResources(Me.cboLabel, "cboLabel")
        Me.cboLabel.BackgroundImage = Nothing
        Me.cboLabel.EditValue = Nothing
        Me.cboLabel.Name = "cboLabel"
        Me.cboLabel.Properties.AccessibleDescription = Nothing
        Me.cboLabel.Properties.AccessibleName = Nothing
        Me.cboLabel.Properties.AutoHeight = CType(resources.GetObject("cboLabel.Properties.AutoHeight"), Boolean)
        Me.cboLabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboLabel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboLabel.Properties.GlyphAlignment = CType(resources.GetObject("cboLabel.Properties.GlyphAlignment"), DevExpress.Utils.HorzAlignment)
        Me.cboLabel.Properties.NullValuePrompt = resources.GetString("cboLabel.Properties.NullValuePrompt")
        Me.cboLabel.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("cboLabel.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.cboLabel.StyleController = Me.LayoutControlMain
        '
        'cboOperatory
        '
        resources.ApplyResources(Me.cboOperatory, "cboOperatory")
        Me.cboOperatory.BackgroundImage = Nothing
        Me.cboOperatory.EditValue = Nothing
        Me.cboOperatory.Name = "cboOperatory"
        Me.cboOperatory.Properties.AccessibleDescription = Nothing
        Me.cboOperatory.Properties.AccessibleName = Nothing
        Me.cboOperatory.Properties.AutoHeight = CType(resources.GetObject("cboOperatory.Properties.AutoHeight"), Boolean)
        Me.cboOperatory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboOperatory.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboOperatory.Properties.NullValuePrompt = resources.GetString("cboOperatory.Properties.NullValuePrompt")
        Me.cboOperatory.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("cboOperatory.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.cboOperatory.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOperatory.StyleController = Me.LayoutControlMain
        '
        'txtSimioseis
        '
        resources.ApplyResources(Me.txtSimioseis, "txtSimioseis")
        Me.txtSimioseis.BackgroundImage = Nothing
        Me.txtSimioseis.EditValue = Nothing
        Me.txtSimioseis.Name = "txtSimioseis"
        Me.txtSimioseis.Properties.AccessibleDescription = Nothing
        Me.txtSimioseis.Properties.AccessibleName = Nothing
        Me.txtSimioseis.Properties.NullValuePrompt = resources.GetString("txtSimioseis.Properties.NullValuePrompt")
        Me.txtSimioseis.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("txtSimioseis.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.txtSimioseis.StyleController = Me.LayoutControlMain
        '
        'cboKatastasi
        '
        resources.ApplyResources(Me.cboKatastasi, "cboKatastasi")
        Me.cboKatastasi.BackgroundImage = Nothing
        Me.cboKatastasi.EditValue = Nothing
        Me.cboKatastasi.Name = "cboKatastasi"
        Me.cboKatastasi.Properties.AccessibleDescription = Nothing
        Me.cboKatastasi.Properties.AccessibleName = Nothing
        Me.cboKatastasi.Properties.AutoHeight = CType(resources.GetObject("cboKatastasi.Properties.AutoHeight"), Boolean)
        Me.cboKatastasi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboKatastasi.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboKatastasi.Properties.NullValuePrompt = resources.GetString("cboKatastasi.Properties.NullValuePrompt")
        Me.cboKatastasi.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("cboKatastasi.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.cboKatastasi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboKatastasi.StyleController = Me.LayoutControlMain
        '
        'ChkAutoKatastasi
        '
        resources.ApplyResources(Me.ChkAutoKatastasi, "ChkAutoKatastasi")
        Me.ChkAutoKatastasi.BackgroundImage = Nothing
        Me.ChkAutoKatastasi.Name = "ChkAutoKatastasi"
        Me.ChkAutoKatastasi.Properties.AccessibleDescription = Nothing
        Me.ChkAutoKatastasi.Properties.AccessibleName = Nothing
        Me.ChkAutoKatastasi.Properties.AutoHeight = CType(resources.GetObject("ChkAutoKatastasi.Properties.AutoHeight"), Boolean)
        Me.ChkAutoKatastasi.Properties.Caption = resources.GetString("ChkAutoKatastasi.Properties.Caption")
        Me.ChkAutoKatastasi.Properties.DisplayValueChecked = resources.GetString("ChkAutoKatastasi.Properties.DisplayValueChecked")
        Me.ChkAutoKatastasi.Properties.DisplayValueGrayed = resources.GetString("ChkAutoKatastasi.Properties.DisplayValueGrayed")
        Me.ChkAutoKatastasi.Properties.DisplayValueUnchecked = resources.GetString("ChkAutoKatastasi.Properties.DisplayValueUnchecked")
        Me.ChkAutoKatastasi.StyleController = Me.LayoutControlMain
        '
        'ChkAutoDelete
        '
        resources.ApplyResources(Me.ChkAutoDelete, "ChkAutoDelete")
        Me.ChkAutoDelete.BackgroundImage = Nothing
        Me.ChkAutoDelete.Name = "ChkAutoDelete"
        Me.ChkAutoDelete.Properties.AccessibleDescription = Nothing
        Me.ChkAutoDelete.Properties.AccessibleName = Nothing
        Me.ChkAutoDelete.Properties.AutoHeight = CType(resources.GetObject("ChkAutoDelete.Properties.AutoHeight"), Boolean)
        Me.ChkAutoDelete.Properties.Caption = resources.GetString("ChkAutoDelete.Properties.Caption")
        Me.ChkAutoDelete.Properties.DisplayValueChecked = resources.GetString("ChkAutoDelete.Properties.DisplayValueChecked")
        Me.ChkAutoDelete.Properties.DisplayValueGrayed = resources.GetString("ChkAutoDelete.Properties.DisplayValueGrayed")
        Me.ChkAutoDelete.Properties.DisplayValueUnchecked = resources.GetString("ChkAutoDelete.Properties.DisplayValueUnchecked")
        Me.ChkAutoDelete.StyleController = Me.LayoutControlMain
        '
        'timeEnd
        '
        resources.ApplyResources(Me.timeEnd, "timeEnd")
        Me.timeEnd.BackgroundImage = Nothing
        Me.timeEnd.Name = "timeEnd"
        Me.timeEnd.Properties.AccessibleDescription = Nothing
        Me.timeEnd.Properties.AccessibleName = Nothing
        Me.timeEnd.Properties.AutoHeight = CType(resources.GetObject("timeEnd.Properties.AutoHeight"), Boolean)
        Me.timeEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.timeEnd.Properties.Mask.AutoComplete = CType(resources.GetObject("timeEnd.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.timeEnd.Properties.Mask.BeepOnError = CType(resources.GetObject("timeEnd.Properties.Mask.BeepOnError"), Boolean)
        Me.timeEnd.Properties.Mask.EditMask = resources.GetString("timeEnd.Properties.Mask.EditMask")
        Me.timeEnd.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("timeEnd.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.timeEnd.Properties.Mask.MaskType = CType(resources.GetObject("timeEnd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.timeEnd.Properties.Mask.PlaceHolder = CType(resources.GetObject("timeEnd.Properties.Mask.PlaceHolder"), Char)
        Me.timeEnd.Properties.Mask.SaveLiteral = CType(resources.GetObject("timeEnd.Properties.Mask.SaveLiteral"), Boolean)
        Me.timeEnd.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("timeEnd.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.timeEnd.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("timeEnd.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.timeEnd.Properties.NullValuePrompt = resources.GetString("timeEnd.Properties.NullValuePrompt")
        Me.timeEnd.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("timeEnd.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.timeEnd.StyleController = Me.LayoutControlMain
        '
        'checkAllDay
        '
        resources.ApplyResources(Me.checkAllDay, "checkAllDay")
        Me.checkAllDay.BackgroundImage = Nothing
        Me.checkAllDay.Name = "checkAllDay"
        Me.checkAllDay.Properties.AccessibleDescription = Nothing
        Me.checkAllDay.Properties.AccessibleName = Nothing
        Me.checkAllDay.Properties.AutoHeight = CType(resources.GetObject("checkAllDay.Properties.AutoHeight"), Boolean)
        Me.checkAllDay.Properties.Caption = resources.GetString("checkAllDay.Properties.Caption")
        Me.checkAllDay.Properties.DisplayValueChecked = resources.GetString("checkAllDay.Properties.DisplayValueChecked")
        Me.checkAllDay.Properties.DisplayValueGrayed = resources.GetString("checkAllDay.Properties.DisplayValueGrayed")
        Me.checkAllDay.Properties.DisplayValueUnchecked = resources.GetString("checkAllDay.Properties.DisplayValueUnchecked")
        Me.checkAllDay.StyleController = Me.LayoutControlMain
        '
        'timeStart
        '
        resources.ApplyResources(Me.timeStart, "timeStart")
        Me.timeStart.BackgroundImage = Nothing
        Me.timeStart.Name = "timeStart"
        Me.timeStart.Properties.AccessibleDescription = Nothing
        Me.timeStart.Properties.AccessibleName = Nothing
        Me.timeStart.Properties.AutoHeight = CType(resources.GetObject("timeStart.Properties.AutoHeight"), Boolean)
        Me.timeStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.timeStart.Properties.Mask.AutoComplete = CType(resources.GetObject("timeStart.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.timeStart.Properties.Mask.BeepOnError = CType(resources.GetObject("timeStart.Properties.Mask.BeepOnError"), Boolean)
        Me.timeStart.Properties.Mask.EditMask = resources.GetString("timeStart.Properties.Mask.EditMask")
        Me.timeStart.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("timeStart.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.timeStart.Properties.Mask.MaskType = CType(resources.GetObject("timeStart.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.timeStart.Properties.Mask.PlaceHolder = CType(resources.GetObject("timeStart.Properties.Mask.PlaceHolder"), Char)
        Me.timeStart.Properties.Mask.SaveLiteral = CType(resources.GetObject("timeStart.Properties.Mask.SaveLiteral"), Boolean)
        Me.timeStart.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("timeStart.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.timeStart.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("timeStart.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.timeStart.Properties.NullValuePrompt = resources.GetString("timeStart.Properties.NullValuePrompt")
        Me.timeStart.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("timeStart.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.timeStart.StyleController = Me.LayoutControlMain
        '
        'dtEnd
        '
        resources.ApplyResources(Me.dtEnd, "dtEnd")
        Me.dtEnd.BackgroundImage = Nothing
        Me.dtEnd.EditValue = Nothing
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Properties.AccessibleDescription = Nothing
        Me.dtEnd.Properties.AccessibleName = Nothing
        Me.dtEnd.Properties.AutoHeight = CType(resources.GetObject("dtEnd.Properties.AutoHeight"), Boolean)
        Me.dtEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtEnd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtEnd.Properties.Mask.AutoComplete = CType(resources.GetObject("dtEnd.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtEnd.Properties.Mask.BeepOnError = CType(resources.GetObject("dtEnd.Properties.Mask.BeepOnError"), Boolean)
        Me.dtEnd.Properties.Mask.EditMask = resources.GetString("dtEnd.Properties.Mask.EditMask")
        Me.dtEnd.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtEnd.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtEnd.Properties.Mask.MaskType = CType(resources.GetObject("dtEnd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtEnd.Properties.Mask.PlaceHolder = CType(resources.GetObject("dtEnd.Properties.Mask.PlaceHolder"), Char)
        Me.dtEnd.Properties.Mask.SaveLiteral = CType(resources.GetObject("dtEnd.Properties.Mask.SaveLiteral"), Boolean)
        Me.dtEnd.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtEnd.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtEnd.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtEnd.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtEnd.Properties.NullValuePrompt = resources.GetString("dtEnd.Properties.NullValuePrompt")
        Me.dtEnd.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtEnd.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.dtEnd.Properties.VistaTimeProperties.AccessibleDescription = Nothing
        Me.dtEnd.Properties.VistaTimeProperties.AccessibleName = Nothing
        Me.dtEnd.Properties.VistaTimeProperties.AutoHeight = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.AutoHeight"), Boolean)
        Me.dtEnd.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtEnd.Properties.VistaTimeProperties.Mask.AutoComplete = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtEnd.Properties.VistaTimeProperties.Mask.BeepOnError = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.BeepOnError"), Boolean)
        Me.dtEnd.Properties.VistaTimeProperties.Mask.EditMask = resources.GetString("dtEnd.Properties.VistaTimeProperties.Mask.EditMask")
        Me.dtEnd.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtEnd.Properties.VistaTimeProperties.Mask.MaskType = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtEnd.Properties.VistaTimeProperties.Mask.PlaceHolder = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.PlaceHolder"), Char)
        Me.dtEnd.Properties.VistaTimeProperties.Mask.SaveLiteral = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.SaveLiteral"), Boolean)
        Me.dtEnd.Properties.VistaTimeProperties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtEnd.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtEnd.Properties.VistaTimeProperties.NullValuePrompt = resources.GetString("dtEnd.Properties.VistaTimeProperties.NullValuePrompt")
        Me.dtEnd.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtEnd.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.dtEnd.StyleController = Me.LayoutControlMain
        '
        'dtStart
        '
        resources.ApplyResources(Me.dtStart, "dtStart")
        Me.dtStart.BackgroundImage = Nothing
        Me.dtStart.EditValue = Nothing
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Properties.AccessibleDescription = Nothing
        Me.dtStart.Properties.AccessibleName = Nothing
        Me.dtStart.Properties.AutoHeight = CType(resources.GetObject("dtStart.Properties.AutoHeight"), Boolean)
        Me.dtStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtStart.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtStart.Properties.Mask.AutoComplete = CType(resources.GetObject("dtStart.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtStart.Properties.Mask.BeepOnError = CType(resources.GetObject("dtStart.Properties.Mask.BeepOnError"), Boolean)
        Me.dtStart.Properties.Mask.EditMask = resources.GetString("dtStart.Properties.Mask.EditMask")
        Me.dtStart.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtStart.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtStart.Properties.Mask.MaskType = CType(resources.GetObject("dtStart.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtStart.Properties.Mask.PlaceHolder = CType(resources.GetObject("dtStart.Properties.Mask.PlaceHolder"), Char)
        Me.dtStart.Properties.Mask.SaveLiteral = CType(resources.GetObject("dtStart.Properties.Mask.SaveLiteral"), Boolean)
        Me.dtStart.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtStart.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtStart.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtStart.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtStart.Properties.NullValuePrompt = resources.GetString("dtStart.Properties.NullValuePrompt")
        Me.dtStart.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtStart.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.dtStart.Properties.VistaTimeProperties.AccessibleDescription = Nothing
        Me.dtStart.Properties.VistaTimeProperties.AccessibleName = Nothing
        Me.dtStart.Properties.VistaTimeProperties.AutoHeight = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.AutoHeight"), Boolean)
        Me.dtStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtStart.Properties.VistaTimeProperties.Mask.AutoComplete = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtStart.Properties.VistaTimeProperties.Mask.BeepOnError = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.BeepOnError"), Boolean)
        Me.dtStart.Properties.VistaTimeProperties.Mask.EditMask = resources.GetString("dtStart.Properties.VistaTimeProperties.Mask.EditMask")
        Me.dtStart.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtStart.Properties.VistaTimeProperties.Mask.MaskType = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtStart.Properties.VistaTimeProperties.Mask.PlaceHolder = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.PlaceHolder"), Char)
        Me.dtStart.Properties.VistaTimeProperties.Mask.SaveLiteral = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.SaveLiteral"), Boolean)
        Me.dtStart.Properties.VistaTimeProperties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtStart.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtStart.Properties.VistaTimeProperties.NullValuePrompt = resources.GetString("dtStart.Properties.VistaTimeProperties.NullValuePrompt")
        Me.dtStart.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtStart.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.dtStart.StyleController = Me.LayoutControlMain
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
        Me.cboProvider.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("cboProvider.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.cboProvider.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboProvider.StyleController = Me.LayoutControlMain
        '
        'txtOnomateponimo
        '
        resources.ApplyResources(Me.txtOnomateponimo, "txtOnomateponimo")
        Me.txtOnomateponimo.BackgroundImage = Nothing
        Me.txtOnomateponimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtOnomateponimo.Name = "txtOnomateponimo"
        Me.txtOnomateponimo.Properties.AccessibleDescription = Nothing
        Me.txtOnomateponimo.Properties.AccessibleName = Nothing
        Me.txtOnomateponimo.Properties.AutoHeight = CType(resources.GetObject("txtOnomateponimo.Properties.AutoHeight"), Boolean)
        resources.ApplyResources(SerializableAppearanceObject1, "SerializableAppearanceObject1")
        SerializableAppearanceObject1.Image = Nothing
        Me.txtOnomateponimo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtOnomateponimo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtOnomateponimo.Properties.Buttons1"), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons2"), Integer), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons3"), Boolean), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons4"), Boolean), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons5"), Boolean), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("txtOnomateponimo.Properties.Buttons7"), Nothing, Nothing, CType(resources.GetObject("txtOnomateponimo.Properties.Buttons8"), Boolean))})
        Me.txtOnomateponimo.Properties.Mask.AutoComplete = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.txtOnomateponimo.Properties.Mask.BeepOnError = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.BeepOnError"), Boolean)
        Me.txtOnomateponimo.Properties.Mask.EditMask = resources.GetString("txtOnomateponimo.Properties.Mask.EditMask")
        Me.txtOnomateponimo.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.txtOnomateponimo.Properties.Mask.MaskType = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.txtOnomateponimo.Properties.Mask.PlaceHolder = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.PlaceHolder"), Char)
        Me.txtOnomateponimo.Properties.Mask.SaveLiteral = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.SaveLiteral"), Boolean)
        Me.txtOnomateponimo.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.txtOnomateponimo.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("txtOnomateponimo.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.txtOnomateponimo.Properties.NullValuePrompt = resources.GetString("txtOnomateponimo.Properties.NullValuePrompt")
        Me.txtOnomateponimo.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("txtOnomateponimo.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.txtOnomateponimo.Properties.ReadOnly = True
        Me.txtOnomateponimo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtOnomateponimo.StyleController = Me.LayoutControlMain
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = Nothing
        Me.btnOK.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.BackgroundImage = Nothing
        Me.btnOK.Name = "btnOK"
        Me.btnOK.StyleController = Me.LayoutControlMain
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.BackgroundImage = Nothing
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Name = "btnClose"
        Me.btnClose.StyleController = Me.LayoutControlMain
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleDescription = Nothing
        Me.btnDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.BackgroundImage = Nothing
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.StyleController = Me.LayoutControlMain
        '
        'LayoutControlGroupMain
        '
        resources.ApplyResources(Me.LayoutControlGroupMain, "LayoutControlGroupMain")
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItembtnSave, Me.SimpleSeparator1, Me.LayoutControlItembtnClose, Me.LayoutControlItembtnDelete, Me.LayoutControlItemEpilogiAstheni, Me.LayoutControlItemProvider, Me.LayoutControlItemEnarksiDate, Me.LayoutControlItemLiksiDate, Me.LayoutControlItemEnarksiTime, Me.LayoutControlItem1, Me.LayoutControlItemLiksiTime, Me.EmptySpaceItemLiksi, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.LayoutControlItemOperatory, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 5)
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(441, 348)
        Me.LayoutControlGroupMain.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItembtnSave
        '
        Me.LayoutControlItembtnSave.Control = Me.btnOK
        resources.ApplyResources(Me.LayoutControlItembtnSave, "LayoutControlItembtnSave")
        Me.LayoutControlItembtnSave.Location = New System.Drawing.Point(0, 307)
        Me.LayoutControlItembtnSave.Name = "LayoutControlItembtnSave"
        Me.LayoutControlItembtnSave.Size = New System.Drawing.Size(140, 26)
        Me.LayoutControlItembtnSave.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItembtnSave.TextToControlDistance = 0
        Me.LayoutControlItembtnSave.TextVisible = False
        '
        'SimpleSeparator1
        '
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 305)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(421, 2)
        '
        'LayoutControlItembtnClose
        '
        Me.LayoutControlItembtnClose.Control = Me.btnClose
        resources.ApplyResources(Me.LayoutControlItembtnClose, "LayoutControlItembtnClose")
        Me.LayoutControlItembtnClose.Location = New System.Drawing.Point(281, 307)
        Me.LayoutControlItembtnClose.Name = "LayoutControlItembtnClose"
        Me.LayoutControlItembtnClose.Size = New System.Drawing.Size(140, 26)
        Me.LayoutControlItembtnClose.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItembtnClose.TextToControlDistance = 0
        Me.LayoutControlItembtnClose.TextVisible = False
        '
        'LayoutControlItembtnDelete
        '
        Me.LayoutControlItembtnDelete.Control = Me.btnDelete
        resources.ApplyResources(Me.LayoutControlItembtnDelete, "LayoutControlItembtnDelete")
        Me.LayoutControlItembtnDelete.Location = New System.Drawing.Point(140, 307)
        Me.LayoutControlItembtnDelete.Name = "LayoutControlItembtnDelete"
        Me.LayoutControlItembtnDelete.Size = New System.Drawing.Size(141, 26)
        Me.LayoutControlItembtnDelete.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItembtnDelete.TextToControlDistance = 0
        Me.LayoutControlItembtnDelete.TextVisible = False
        '
        'LayoutControlItemEpilogiAstheni
        '
        Me.LayoutControlItemEpilogiAstheni.Control = Me.txtOnomateponimo
        resources.ApplyResources(Me.LayoutControlItemEpilogiAstheni, "LayoutControlItemEpilogiAstheni")
        Me.LayoutControlItemEpilogiAstheni.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemEpilogiAstheni.Name = "LayoutControlItemEpilogiAstheni"
        Me.LayoutControlItemEpilogiAstheni.Size = New System.Drawing.Size(421, 24)
        Me.LayoutControlItemEpilogiAstheni.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemProvider
        '
        Me.LayoutControlItemProvider.Control = Me.cboProvider
        resources.ApplyResources(Me.LayoutControlItemProvider, "LayoutControlItemProvider")
        Me.LayoutControlItemProvider.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemProvider.Name = "LayoutControlItemProvider"
        Me.LayoutControlItemProvider.Size = New System.Drawing.Size(421, 24)
        Me.LayoutControlItemProvider.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemEnarksiDate
        '
        Me.LayoutControlItemEnarksiDate.Control = Me.dtStart
        resources.ApplyResources(Me.LayoutControlItemEnarksiDate, "LayoutControlItemEnarksiDate")
        Me.LayoutControlItemEnarksiDate.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemEnarksiDate.Name = "LayoutControlItemEnarksiDate"
        Me.LayoutControlItemEnarksiDate.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItemEnarksiDate.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemLiksiDate
        '
        Me.LayoutControlItemLiksiDate.Control = Me.dtEnd
        resources.ApplyResources(Me.LayoutControlItemLiksiDate, "LayoutControlItemLiksiDate")
        Me.LayoutControlItemLiksiDate.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemLiksiDate.Name = "LayoutControlItemLiksiDate"
        Me.LayoutControlItemLiksiDate.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItemLiksiDate.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemEnarksiTime
        '
        Me.LayoutControlItemEnarksiTime.Control = Me.timeStart
        resources.ApplyResources(Me.LayoutControlItemEnarksiTime, "LayoutControlItemEnarksiTime")
        Me.LayoutControlItemEnarksiTime.Location = New System.Drawing.Point(201, 72)
        Me.LayoutControlItemEnarksiTime.Name = "LayoutControlItemEnarksiTime"
        Me.LayoutControlItemEnarksiTime.Size = New System.Drawing.Size(91, 24)
        Me.LayoutControlItemEnarksiTime.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemEnarksiTime.TextToControlDistance = 0
        Me.LayoutControlItemEnarksiTime.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.checkAllDay
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(292, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemLiksiTime
        '
        Me.LayoutControlItemLiksiTime.Control = Me.timeEnd
        resources.ApplyResources(Me.LayoutControlItemLiksiTime, "LayoutControlItemLiksiTime")
        Me.LayoutControlItemLiksiTime.Location = New System.Drawing.Point(201, 96)
        Me.LayoutControlItemLiksiTime.Name = "LayoutControlItemLiksiTime"
        Me.LayoutControlItemLiksiTime.Size = New System.Drawing.Size(91, 24)
        Me.LayoutControlItemLiksiTime.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemLiksiTime.TextToControlDistance = 0
        Me.LayoutControlItemLiksiTime.TextVisible = False
        '
        'EmptySpaceItemLiksi
        '
        resources.ApplyResources(Me.EmptySpaceItemLiksi, "EmptySpaceItemLiksi")
        Me.EmptySpaceItemLiksi.Location = New System.Drawing.Point(292, 96)
        Me.EmptySpaceItemLiksi.Name = "EmptySpaceItemLiksi"
        Me.EmptySpaceItemLiksi.Size = New System.Drawing.Size(129, 96)
        Me.EmptySpaceItemLiksi.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.GradientMode = CType(resources.GetObject("LayoutControlItem2.AppearanceItemCaption.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LayoutControlItem2.AppearanceItemCaption.Image = Nothing
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem2.Control = Me.txtSimioseis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(114, 20)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(421, 47)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ChkAutoDelete
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 249)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(421, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ChkAutoKatastasi
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 272)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(421, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 239)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(421, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 295)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(421, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cboKatastasi
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(292, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemOperatory
        '
        Me.LayoutControlItemOperatory.Control = Me.cboOperatory
        resources.ApplyResources(Me.LayoutControlItemOperatory, "LayoutControlItemOperatory")
        Me.LayoutControlItemOperatory.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemOperatory.Name = "LayoutControlItemOperatory"
        Me.LayoutControlItemOperatory.Size = New System.Drawing.Size(421, 24)
        Me.LayoutControlItemOperatory.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cboLabel
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(292, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtArVivliouAsthenwn
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(292, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        '
        'frmAppointmentEditDialog
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.Controls.Add(Me.LayoutControlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAppointmentEditDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMain.ResumeLayout(False)
        CType(Me.txtArVivliouAsthenwn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOperatory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSimioseis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKatastasi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAutoKatastasi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAutoDelete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timeEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkAllDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnomateponimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItembtnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItembtnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItembtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEpilogiAstheni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEnarksiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLiksiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEnarksiTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLiksiTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemLiksi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOperatory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlMain As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroupMain As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItembtnSave As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItembtnClose As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItembtnDelete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtOnomateponimo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItemEpilogiAstheni As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboProvider As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItemProvider As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItemEnarksiDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemLiksiDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents timeEnd As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents checkAllDay As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents timeStart As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LayoutControlItemEnarksiTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemLiksiTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItemLiksi As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtSimioseis As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ChkAutoKatastasi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkAutoDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cboKatastasi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboOperatory As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItemOperatory As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboLabel As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtArVivliouAsthenwn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem

End Class
