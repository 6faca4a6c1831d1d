<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlListContacts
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlListContacts))
        Me.tmrSaved = New System.Windows.Forms.Timer(Me.components)
        Me.GridCtlListContacts = New DevExpress.XtraGrid.GridControl()
        Me.CONTACTSFirebirdTableAdapterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsContacts = New MainWrk.dsContacts()
        Me.GridViewListContacts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLASTNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit40 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colFIRSTNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOMPANY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADDRESS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTATEREGION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCITY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPOSTALCODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colMOBILEPHONE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit20 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colWORKPHONE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHOMEPHONE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFAX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOTHERPHONE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOTES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colBIRTHDATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOUNTRY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDATECREATED = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMAIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMIDDLENAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPROFESSION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWEBPAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblDeleteted = New DevExpress.XtraEditors.LabelControl()
        Me.lblSaved = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        Me.ContactS_Firebird_TableAdapter = New MainWrk.dsContactsTableAdapters.CONTACTS_Firebird_TableAdapter()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridCtlListContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONTACTSFirebirdTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewListContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrSaved
        '
        Me.tmrSaved.Interval = 3000
        '
        'GridCtlListContacts
        '
        resources.ApplyResources(Me.GridCtlListContacts, "GridCtlListContacts")
        Me.GridCtlListContacts.DataSource = Me.CONTACTSFirebirdTableAdapterBindingSource
        '
        '
        '
        Me.GridCtlListContacts.EmbeddedNavigator.AccessibleDescription = resources.GetString("GridCtlListContacts.EmbeddedNavigator.AccessibleDescription")
        Me.GridCtlListContacts.EmbeddedNavigator.AccessibleName = resources.GetString("GridCtlListContacts.EmbeddedNavigator.AccessibleName")
        Me.GridCtlListContacts.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridCtlListContacts.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridCtlListContacts.EmbeddedNavigator.BackgroundImage = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.BackgroundImage"), System.Drawing.Image)
        Me.GridCtlListContacts.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridCtlListContacts.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridCtlListContacts.EmbeddedNavigator.MaximumSize = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.MaximumSize"), System.Drawing.Size)
        Me.GridCtlListContacts.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridCtlListContacts.EmbeddedNavigator.TextStringFormat = resources.GetString("GridCtlListContacts.EmbeddedNavigator.TextStringFormat")
        Me.GridCtlListContacts.EmbeddedNavigator.ToolTip = resources.GetString("GridCtlListContacts.EmbeddedNavigator.ToolTip")
        Me.GridCtlListContacts.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridCtlListContacts.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.GridCtlListContacts.EmbeddedNavigator.ToolTipTitle = resources.GetString("GridCtlListContacts.EmbeddedNavigator.ToolTipTitle")
        Me.GridCtlListContacts.MainView = Me.GridViewListContacts
        Me.GridCtlListContacts.Name = "GridCtlListContacts"
        Me.GridCtlListContacts.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit40, Me.RepositoryItemTextEdit10, Me.RepositoryItemTextEdit20, Me.RepositoryItemMemoEdit})
        Me.GridCtlListContacts.UseEmbeddedNavigator = True
        Me.GridCtlListContacts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewListContacts})
        '
        'CONTACTSFirebirdTableAdapterBindingSource
        '
        Me.CONTACTSFirebirdTableAdapterBindingSource.DataMember = "CONTACTS"
        Me.CONTACTSFirebirdTableAdapterBindingSource.DataSource = Me.DsContacts
        '
        'DsContacts
        '
        Me.DsContacts.DataSetName = "dsContacts"
        Me.DsContacts.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewListContacts
        '
        Me.GridViewListContacts.Appearance.TopNewRow.BackColor = CType(resources.GetObject("GridViewListContacts.Appearance.TopNewRow.BackColor"), System.Drawing.Color)
        Me.GridViewListContacts.Appearance.TopNewRow.BackColor2 = CType(resources.GetObject("GridViewListContacts.Appearance.TopNewRow.BackColor2"), System.Drawing.Color)
        Me.GridViewListContacts.Appearance.TopNewRow.Font = CType(resources.GetObject("GridViewListContacts.Appearance.TopNewRow.Font"), System.Drawing.Font)
        Me.GridViewListContacts.Appearance.TopNewRow.ForeColor = CType(resources.GetObject("GridViewListContacts.Appearance.TopNewRow.ForeColor"), System.Drawing.Color)
        Me.GridViewListContacts.Appearance.TopNewRow.GradientMode = CType(resources.GetObject("GridViewListContacts.Appearance.TopNewRow.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewListContacts.Appearance.TopNewRow.Image = CType(resources.GetObject("GridViewListContacts.Appearance.TopNewRow.Image"), System.Drawing.Image)
        Me.GridViewListContacts.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridViewListContacts.Appearance.TopNewRow.Options.UseFont = True
        Me.GridViewListContacts.Appearance.TopNewRow.Options.UseForeColor = True
        Me.GridViewListContacts.Appearance.TopNewRow.Options.UseTextOptions = True
        Me.GridViewListContacts.Appearance.TopNewRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.GridViewListContacts, "GridViewListContacts")
        Me.GridViewListContacts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLASTNAME, Me.colFIRSTNAME, Me.colCOMPANY, Me.colADDRESS, Me.colSTATEREGION, Me.colCITY, Me.colPOSTALCODE, Me.colMOBILEPHONE, Me.colWORKPHONE, Me.colHOMEPHONE, Me.colFAX, Me.colOTHERPHONE, Me.colNOTES, Me.colBIRTHDATE, Me.colCOUNTRY, Me.colDATECREATED, Me.colEMAIL, Me.colID, Me.colMIDDLENAME, Me.colPROFESSION, Me.colWEBPAGE})
        Me.GridViewListContacts.GridControl = Me.GridCtlListContacts
        Me.GridViewListContacts.Name = "GridViewListContacts"
        Me.GridViewListContacts.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewListContacts.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewListContacts.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewListContacts.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewListContacts.OptionsFind.AlwaysVisible = True
        Me.GridViewListContacts.OptionsFind.FindDelay = 100
        Me.GridViewListContacts.OptionsFind.ShowCloseButton = False
        Me.GridViewListContacts.OptionsLayout.LayoutVersion = "1.0"
        Me.GridViewListContacts.OptionsView.ColumnAutoWidth = False
        Me.GridViewListContacts.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewListContacts.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewListContacts.OptionsView.RowAutoHeight = True
        Me.GridViewListContacts.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colLASTNAME, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colLASTNAME
        '
        resources.ApplyResources(Me.colLASTNAME, "colLASTNAME")
        Me.colLASTNAME.ColumnEdit = Me.RepositoryItemTextEdit40
        Me.colLASTNAME.FieldName = "LASTNAME"
        Me.colLASTNAME.MinWidth = 80
        Me.colLASTNAME.Name = "colLASTNAME"
        Me.colLASTNAME.OptionsColumn.AllowShowHide = False
        '
        'RepositoryItemTextEdit40
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit40, "RepositoryItemTextEdit40")
        Me.RepositoryItemTextEdit40.Mask.AutoComplete = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.RepositoryItemTextEdit40.Mask.BeepOnError = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.BeepOnError"), Boolean)
        Me.RepositoryItemTextEdit40.Mask.EditMask = resources.GetString("RepositoryItemTextEdit40.Mask.EditMask")
        Me.RepositoryItemTextEdit40.Mask.IgnoreMaskBlank = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.IgnoreMaskBlank"), Boolean)
        Me.RepositoryItemTextEdit40.Mask.MaskType = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemTextEdit40.Mask.PlaceHolder = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.PlaceHolder"), Char)
        Me.RepositoryItemTextEdit40.Mask.SaveLiteral = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.SaveLiteral"), Boolean)
        Me.RepositoryItemTextEdit40.Mask.ShowPlaceHolders = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.ShowPlaceHolders"), Boolean)
        Me.RepositoryItemTextEdit40.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("RepositoryItemTextEdit40.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.RepositoryItemTextEdit40.MaxLength = 40
        Me.RepositoryItemTextEdit40.Name = "RepositoryItemTextEdit40"
        '
        'colFIRSTNAME
        '
        resources.ApplyResources(Me.colFIRSTNAME, "colFIRSTNAME")
        Me.colFIRSTNAME.ColumnEdit = Me.RepositoryItemTextEdit40
        Me.colFIRSTNAME.FieldName = "FIRSTNAME"
        Me.colFIRSTNAME.MinWidth = 70
        Me.colFIRSTNAME.Name = "colFIRSTNAME"
        '
        'colCOMPANY
        '
        resources.ApplyResources(Me.colCOMPANY, "colCOMPANY")
        Me.colCOMPANY.ColumnEdit = Me.RepositoryItemTextEdit40
        Me.colCOMPANY.FieldName = "COMPANY"
        Me.colCOMPANY.MinWidth = 50
        Me.colCOMPANY.Name = "colCOMPANY"
        '
        'colADDRESS
        '
        resources.ApplyResources(Me.colADDRESS, "colADDRESS")
        Me.colADDRESS.ColumnEdit = Me.RepositoryItemTextEdit40
        Me.colADDRESS.FieldName = "ADDRESS"
        Me.colADDRESS.MinWidth = 70
        Me.colADDRESS.Name = "colADDRESS"
        '
        'colSTATEREGION
        '
        resources.ApplyResources(Me.colSTATEREGION, "colSTATEREGION")
        Me.colSTATEREGION.ColumnEdit = Me.RepositoryItemTextEdit40
        Me.colSTATEREGION.FieldName = "STATEREGION"
        Me.colSTATEREGION.MinWidth = 90
        Me.colSTATEREGION.Name = "colSTATEREGION"
        '
        'colCITY
        '
        resources.ApplyResources(Me.colCITY, "colCITY")
        Me.colCITY.ColumnEdit = Me.RepositoryItemTextEdit40
        Me.colCITY.FieldName = "CITY"
        Me.colCITY.MinWidth = 70
        Me.colCITY.Name = "colCITY"
        '
        'colPOSTALCODE
        '
        resources.ApplyResources(Me.colPOSTALCODE, "colPOSTALCODE")
        Me.colPOSTALCODE.ColumnEdit = Me.RepositoryItemTextEdit10
        Me.colPOSTALCODE.FieldName = "POSTALCODE"
        Me.colPOSTALCODE.MinWidth = 60
        Me.colPOSTALCODE.Name = "colPOSTALCODE"
        '
        'RepositoryItemTextEdit10
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit10, "RepositoryItemTextEdit10")
        Me.RepositoryItemTextEdit10.Mask.AutoComplete = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.RepositoryItemTextEdit10.Mask.BeepOnError = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.BeepOnError"), Boolean)
        Me.RepositoryItemTextEdit10.Mask.EditMask = resources.GetString("RepositoryItemTextEdit10.Mask.EditMask")
        Me.RepositoryItemTextEdit10.Mask.IgnoreMaskBlank = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.IgnoreMaskBlank"), Boolean)
        Me.RepositoryItemTextEdit10.Mask.MaskType = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemTextEdit10.Mask.PlaceHolder = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.PlaceHolder"), Char)
        Me.RepositoryItemTextEdit10.Mask.SaveLiteral = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.SaveLiteral"), Boolean)
        Me.RepositoryItemTextEdit10.Mask.ShowPlaceHolders = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.ShowPlaceHolders"), Boolean)
        Me.RepositoryItemTextEdit10.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("RepositoryItemTextEdit10.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.RepositoryItemTextEdit10.MaxLength = 10
        Me.RepositoryItemTextEdit10.Name = "RepositoryItemTextEdit10"
        '
        'colMOBILEPHONE
        '
        resources.ApplyResources(Me.colMOBILEPHONE, "colMOBILEPHONE")
        Me.colMOBILEPHONE.ColumnEdit = Me.RepositoryItemTextEdit20
        Me.colMOBILEPHONE.FieldName = "MOBILEPHONE"
        Me.colMOBILEPHONE.MinWidth = 70
        Me.colMOBILEPHONE.Name = "colMOBILEPHONE"
        '
        'RepositoryItemTextEdit20
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit20, "RepositoryItemTextEdit20")
        Me.RepositoryItemTextEdit20.Mask.AutoComplete = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.RepositoryItemTextEdit20.Mask.BeepOnError = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.BeepOnError"), Boolean)
        Me.RepositoryItemTextEdit20.Mask.EditMask = resources.GetString("RepositoryItemTextEdit20.Mask.EditMask")
        Me.RepositoryItemTextEdit20.Mask.IgnoreMaskBlank = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.IgnoreMaskBlank"), Boolean)
        Me.RepositoryItemTextEdit20.Mask.MaskType = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemTextEdit20.Mask.PlaceHolder = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.PlaceHolder"), Char)
        Me.RepositoryItemTextEdit20.Mask.SaveLiteral = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.SaveLiteral"), Boolean)
        Me.RepositoryItemTextEdit20.Mask.ShowPlaceHolders = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.ShowPlaceHolders"), Boolean)
        Me.RepositoryItemTextEdit20.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("RepositoryItemTextEdit20.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.RepositoryItemTextEdit20.MaxLength = 20
        Me.RepositoryItemTextEdit20.Name = "RepositoryItemTextEdit20"
        '
        'colWORKPHONE
        '
        resources.ApplyResources(Me.colWORKPHONE, "colWORKPHONE")
        Me.colWORKPHONE.ColumnEdit = Me.RepositoryItemTextEdit20
        Me.colWORKPHONE.FieldName = "WORKPHONE"
        Me.colWORKPHONE.MinWidth = 70
        Me.colWORKPHONE.Name = "colWORKPHONE"
        '
        'colHOMEPHONE
        '
        resources.ApplyResources(Me.colHOMEPHONE, "colHOMEPHONE")
        Me.colHOMEPHONE.ColumnEdit = Me.RepositoryItemTextEdit20
        Me.colHOMEPHONE.FieldName = "HOMEPHONE"
        Me.colHOMEPHONE.MinWidth = 70
        Me.colHOMEPHONE.Name = "colHOMEPHONE"
        '
        'colFAX
        '
        resources.ApplyResources(Me.colFAX, "colFAX")
        Me.colFAX.ColumnEdit = Me.RepositoryItemTextEdit20
        Me.colFAX.FieldName = "FAX"
        Me.colFAX.MinWidth = 70
        Me.colFAX.Name = "colFAX"
        '
        'colOTHERPHONE
        '
        resources.ApplyResources(Me.colOTHERPHONE, "colOTHERPHONE")
        Me.colOTHERPHONE.ColumnEdit = Me.RepositoryItemTextEdit20
        Me.colOTHERPHONE.FieldName = "OTHERPHONE"
        Me.colOTHERPHONE.MinWidth = 70
        Me.colOTHERPHONE.Name = "colOTHERPHONE"
        '
        'colNOTES
        '
        resources.ApplyResources(Me.colNOTES, "colNOTES")
        Me.colNOTES.ColumnEdit = Me.RepositoryItemMemoEdit
        Me.colNOTES.FieldName = "NOTES"
        Me.colNOTES.MinWidth = 80
        Me.colNOTES.Name = "colNOTES"
        Me.colNOTES.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'RepositoryItemMemoEdit
        '
        Me.RepositoryItemMemoEdit.AcceptsReturn = False
        resources.ApplyResources(Me.RepositoryItemMemoEdit, "RepositoryItemMemoEdit")
        Me.RepositoryItemMemoEdit.Appearance.GradientMode = CType(resources.GetObject("RepositoryItemMemoEdit.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemMemoEdit.Appearance.Image = CType(resources.GetObject("RepositoryItemMemoEdit.Appearance.Image"), System.Drawing.Image)
        Me.RepositoryItemMemoEdit.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemMemoEdit.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.RepositoryItemMemoEdit.Name = "RepositoryItemMemoEdit"
        Me.RepositoryItemMemoEdit.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'colBIRTHDATE
        '
        resources.ApplyResources(Me.colBIRTHDATE, "colBIRTHDATE")
        Me.colBIRTHDATE.FieldName = "BIRTHDATE"
        Me.colBIRTHDATE.Name = "colBIRTHDATE"
        '
        'colCOUNTRY
        '
        resources.ApplyResources(Me.colCOUNTRY, "colCOUNTRY")
        Me.colCOUNTRY.FieldName = "COUNTRY"
        Me.colCOUNTRY.Name = "colCOUNTRY"
        '
        'colDATECREATED
        '
        resources.ApplyResources(Me.colDATECREATED, "colDATECREATED")
        Me.colDATECREATED.FieldName = "DATECREATED"
        Me.colDATECREATED.Name = "colDATECREATED"
        '
        'colEMAIL
        '
        resources.ApplyResources(Me.colEMAIL, "colEMAIL")
        Me.colEMAIL.FieldName = "EMAIL"
        Me.colEMAIL.Name = "colEMAIL"
        '
        'colID
        '
        resources.ApplyResources(Me.colID, "colID")
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colMIDDLENAME
        '
        resources.ApplyResources(Me.colMIDDLENAME, "colMIDDLENAME")
        Me.colMIDDLENAME.FieldName = "MIDDLENAME"
        Me.colMIDDLENAME.Name = "colMIDDLENAME"
        '
        'colPROFESSION
        '
        resources.ApplyResources(Me.colPROFESSION, "colPROFESSION")
        Me.colPROFESSION.FieldName = "PROFESSION"
        Me.colPROFESSION.Name = "colPROFESSION"
        '
        'colWEBPAGE
        '
        resources.ApplyResources(Me.colWEBPAGE, "colWEBPAGE")
        Me.colWEBPAGE.FieldName = "WEBPAGE"
        Me.colWEBPAGE.Name = "colWEBPAGE"
        '
        'lblDeleteted
        '
        resources.ApplyResources(Me.lblDeleteted, "lblDeleteted")
        Me.lblDeleteted.Appearance.BackColor = CType(resources.GetObject("lblDeleteted.Appearance.BackColor"), System.Drawing.Color)
        Me.lblDeleteted.Appearance.DisabledImage = CType(resources.GetObject("lblDeleteted.Appearance.DisabledImage"), System.Drawing.Image)
        Me.lblDeleteted.Appearance.Font = CType(resources.GetObject("lblDeleteted.Appearance.Font"), System.Drawing.Font)
        Me.lblDeleteted.Appearance.GradientMode = CType(resources.GetObject("lblDeleteted.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.lblDeleteted.Appearance.HoverImage = CType(resources.GetObject("lblDeleteted.Appearance.HoverImage"), System.Drawing.Image)
        Me.lblDeleteted.Appearance.Image = CType(resources.GetObject("lblDeleteted.Appearance.Image"), System.Drawing.Image)
        Me.lblDeleteted.Appearance.PressedImage = CType(resources.GetObject("lblDeleteted.Appearance.PressedImage"), System.Drawing.Image)
        Me.lblDeleteted.Name = "lblDeleteted"
        '
        'lblSaved
        '
        resources.ApplyResources(Me.lblSaved, "lblSaved")
        Me.lblSaved.Appearance.BackColor = CType(resources.GetObject("lblSaved.Appearance.BackColor"), System.Drawing.Color)
        Me.lblSaved.Appearance.DisabledImage = CType(resources.GetObject("lblSaved.Appearance.DisabledImage"), System.Drawing.Image)
        Me.lblSaved.Appearance.Font = CType(resources.GetObject("lblSaved.Appearance.Font"), System.Drawing.Font)
        Me.lblSaved.Appearance.GradientMode = CType(resources.GetObject("lblSaved.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.lblSaved.Appearance.HoverImage = CType(resources.GetObject("lblSaved.Appearance.HoverImage"), System.Drawing.Image)
        Me.lblSaved.Appearance.Image = CType(resources.GetObject("lblSaved.Appearance.Image"), System.Drawing.Image)
        Me.lblSaved.Appearance.PressedImage = CType(resources.GetObject("lblSaved.Appearance.PressedImage"), System.Drawing.Image)
        Me.lblSaved.Name = "lblSaved"
        '
        'lblLoadingData
        '
        resources.ApplyResources(Me.lblLoadingData, "lblLoadingData")
        Me.lblLoadingData.Appearance.BackColor = CType(resources.GetObject("lblLoadingData.Appearance.BackColor"), System.Drawing.Color)
        Me.lblLoadingData.Appearance.DisabledImage = CType(resources.GetObject("lblLoadingData.Appearance.DisabledImage"), System.Drawing.Image)
        Me.lblLoadingData.Appearance.GradientMode = CType(resources.GetObject("lblLoadingData.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.lblLoadingData.Appearance.HoverImage = CType(resources.GetObject("lblLoadingData.Appearance.HoverImage"), System.Drawing.Image)
        Me.lblLoadingData.Appearance.Image = CType(resources.GetObject("lblLoadingData.Appearance.Image"), System.Drawing.Image)
        Me.lblLoadingData.Appearance.PressedImage = CType(resources.GetObject("lblLoadingData.Appearance.PressedImage"), System.Drawing.Image)
        Me.lblLoadingData.Name = "lblLoadingData"
        '
        'ContactS_Firebird_TableAdapter
        '
        Me.ContactS_Firebird_TableAdapter.ClearBeforeFill = True
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        Me.PrintingSystem1.Watermark.Text = resources.GetString("PrintingSystem1.Watermark.Text")
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GridCtlListContacts
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'PanelTop
        '
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Appearance.BackColor = CType(resources.GetObject("PanelTop.Appearance.BackColor"), System.Drawing.Color)
        Me.PanelTop.Appearance.GradientMode = CType(resources.GetObject("PanelTop.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.PanelTop.Appearance.Image = CType(resources.GetObject("PanelTop.Appearance.Image"), System.Drawing.Image)
        Me.PanelTop.Appearance.Options.UseBackColor = True
        Me.PanelTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelTop.Controls.Add(Me.btnRefresh)
        Me.PanelTop.Controls.Add(Me.btnExport)
        Me.PanelTop.Controls.Add(Me.btnPrint)
        Me.PanelTop.Name = "PanelTop"
        '
        'btnRefresh
        '
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Image = My.Resources.Resources.Refresh_16x16
        Me.btnRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Image = My.Resources.Resources.Excel_2007_16x16
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExport.Name = "btnExport"
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Image = My.Resources.Resources.printer_16x16
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Name = "btnPrint"
        '
        'ctlListContacts
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblDeleteted)
        Me.Controls.Add(Me.lblSaved)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.GridCtlListContacts)
        Me.Name = "ctlListContacts"
        CType(Me.GridCtlListContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONTACTSFirebirdTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewListContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrSaved As System.Windows.Forms.Timer
    Friend WithEvents GridCtlListContacts As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewListContacts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTextEdit40 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblDeleteted As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSaved As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CONTACTSFirebirdTableAdapterBindingSource As BindingSource
    Friend WithEvents DsContacts As MainWrk.dsContacts
    Friend WithEvents ContactS_Firebird_TableAdapter As MainWrk.dsContactsTableAdapters.CONTACTS_Firebird_TableAdapter
    Friend WithEvents colFIRSTNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLASTNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMPANY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADDRESS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTATEREGION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCITY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPOSTALCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMOBILEPHONE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWORKPHONE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHOMEPHONE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFAX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOTHERPHONE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOTES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit20 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemMemoEdit As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colBIRTHDATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOUNTRY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATECREATED As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMIDDLENAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPROFESSION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWEBPAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
End Class
