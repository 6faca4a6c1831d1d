<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlRecalls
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlRecalls))
        Me.GridCtlRecalls = New DevExpress.XtraGrid.GridControl()
        Me.DsRecalls1 = New MainWrk.dsRecalls()
        Me.GridViewRecalls = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTRANSACTIONDATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnboundAsthenis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEPONIMO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colONOMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colREMIND_TYPE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colREMINDDAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colREMINDDAYS_PLUS_TRANSACTIONDATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAX_RECALL_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOTES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colUnboundPhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGENISI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMAIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDIEFTINSI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPOLI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOMOSPERIOXI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolTipControllerGrid = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelBottomAddEditDelete = New DevExpress.XtraEditors.PanelControl()
        Me.btnRecalled = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.chkStartup = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControlTop = New DevExpress.XtraEditors.PanelControl()
        Me.dtUntil = New DevExpress.XtraEditors.DateEdit()
        Me.cboEidopoiiseisFilter = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEws = New DevExpress.XtraEditors.LabelControl()
        Me.dtFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblApo = New DevExpress.XtraEditors.LabelControl()
        Me.chPeriodos = New DevExpress.XtraEditors.CheckEdit()
        Me.chTrexouses = New DevExpress.XtraEditors.CheckEdit()
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.GridCtlRecalls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRecalls1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRecalls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottomAddEditDelete.SuspendLayout()
        CType(Me.chkStartup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.PanelControlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlTop.SuspendLayout()
        CType(Me.dtUntil.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtUntil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEidopoiiseisFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPeriodos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chTrexouses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridCtlRecalls
        '
        resources.ApplyResources(Me.GridCtlRecalls, "GridCtlRecalls")
        Me.GridCtlRecalls.DataSource = Me.DsRecalls1
        Me.GridCtlRecalls.MainView = Me.GridViewRecalls
        Me.GridCtlRecalls.Name = "GridCtlRecalls"
        Me.GridCtlRecalls.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1})
        Me.GridCtlRecalls.ToolTipController = Me.ToolTipControllerGrid
        Me.GridCtlRecalls.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRecalls})
        '
        'DsRecalls1
        '
        Me.DsRecalls1.DataSetName = "dsRecalls"
        Me.DsRecalls1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewRecalls
        '
        Me.GridViewRecalls.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewRecalls.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridViewRecalls.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewRecalls.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colTRANSACTIONDATE, Me.colUnboundAsthenis, Me.colEPONIMO, Me.colONOMA, Me.colREMIND_TYPE, Me.colREMINDDAYS, Me.colREMINDDAYS_PLUS_TRANSACTIONDATE, Me.colMAX_RECALL_DATE, Me.colNOTES, Me.colUnboundPhone, Me.colGENISI, Me.colEMAIL, Me.colDIEFTINSI, Me.colPOLI, Me.colNOMOSPERIOXI, Me.colTK})
        Me.GridViewRecalls.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewRecalls.GridControl = Me.GridCtlRecalls
        Me.GridViewRecalls.Name = "GridViewRecalls"
        Me.GridViewRecalls.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewRecalls.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewRecalls.OptionsBehavior.Editable = False
        Me.GridViewRecalls.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridViewRecalls.OptionsLayout.LayoutVersion = "1.0"
        Me.GridViewRecalls.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridViewRecalls.OptionsPrint.PrintFilterInfo = True
        Me.GridViewRecalls.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewRecalls.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewRecalls.OptionsView.RowAutoHeight = True
        Me.GridViewRecalls.OptionsView.ShowAutoFilterRow = True
        '
        'colID
        '
        Me.colID.AppearanceHeader.Options.UseTextOptions = True
        Me.colID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colID, "colID")
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colTRANSACTIONDATE
        '
        Me.colTRANSACTIONDATE.AppearanceHeader.Options.UseTextOptions = True
        Me.colTRANSACTIONDATE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colTRANSACTIONDATE, "colTRANSACTIONDATE")
        Me.colTRANSACTIONDATE.FieldName = "TRANSACTIONDATE"
        Me.colTRANSACTIONDATE.Name = "colTRANSACTIONDATE"
        Me.colTRANSACTIONDATE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colUnboundAsthenis
        '
        Me.colUnboundAsthenis.AppearanceHeader.Options.UseTextOptions = True
        Me.colUnboundAsthenis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colUnboundAsthenis, "colUnboundAsthenis")
        Me.colUnboundAsthenis.FieldName = "colUnboundAsthenis"
        Me.colUnboundAsthenis.MinWidth = 140
        Me.colUnboundAsthenis.Name = "colUnboundAsthenis"
        Me.colUnboundAsthenis.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colEPONIMO
        '
        Me.colEPONIMO.AppearanceHeader.Options.UseTextOptions = True
        Me.colEPONIMO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colEPONIMO, "colEPONIMO")
        Me.colEPONIMO.FieldName = "EPONIMO"
        Me.colEPONIMO.Name = "colEPONIMO"
        '
        'colONOMA
        '
        Me.colONOMA.AppearanceHeader.Options.UseTextOptions = True
        Me.colONOMA.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colONOMA, "colONOMA")
        Me.colONOMA.FieldName = "ONOMA"
        Me.colONOMA.Name = "colONOMA"
        '
        'colREMIND_TYPE
        '
        Me.colREMIND_TYPE.AppearanceCell.Options.UseTextOptions = True
        Me.colREMIND_TYPE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colREMIND_TYPE.AppearanceHeader.Options.UseTextOptions = True
        Me.colREMIND_TYPE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colREMIND_TYPE, "colREMIND_TYPE")
        Me.colREMIND_TYPE.FieldName = "REMIND_TYPE"
        Me.colREMIND_TYPE.MinWidth = 192
        Me.colREMIND_TYPE.Name = "colREMIND_TYPE"
        Me.colREMIND_TYPE.OptionsColumn.FixedWidth = True
        '
        'colREMINDDAYS
        '
        Me.colREMINDDAYS.AppearanceHeader.Options.UseTextOptions = True
        Me.colREMINDDAYS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colREMINDDAYS, "colREMINDDAYS")
        Me.colREMINDDAYS.FieldName = "REMINDDAYS"
        Me.colREMINDDAYS.MinWidth = 78
        Me.colREMINDDAYS.Name = "colREMINDDAYS"
        Me.colREMINDDAYS.OptionsColumn.FixedWidth = True
        '
        'colREMINDDAYS_PLUS_TRANSACTIONDATE
        '
        Me.colREMINDDAYS_PLUS_TRANSACTIONDATE.AppearanceHeader.Options.UseTextOptions = True
        Me.colREMINDDAYS_PLUS_TRANSACTIONDATE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colREMINDDAYS_PLUS_TRANSACTIONDATE, "colREMINDDAYS_PLUS_TRANSACTIONDATE")
        Me.colREMINDDAYS_PLUS_TRANSACTIONDATE.FieldName = "REMINDDAYS_PLUS_TRANSACTIONDATE"
        Me.colREMINDDAYS_PLUS_TRANSACTIONDATE.MinWidth = 98
        Me.colREMINDDAYS_PLUS_TRANSACTIONDATE.Name = "colREMINDDAYS_PLUS_TRANSACTIONDATE"
        Me.colREMINDDAYS_PLUS_TRANSACTIONDATE.OptionsColumn.FixedWidth = True
        '
        'colMAX_RECALL_DATE
        '
        Me.colMAX_RECALL_DATE.AppearanceHeader.Options.UseTextOptions = True
        Me.colMAX_RECALL_DATE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colMAX_RECALL_DATE, "colMAX_RECALL_DATE")
        Me.colMAX_RECALL_DATE.FieldName = "MAX_RECALL_DATE"
        Me.colMAX_RECALL_DATE.MinWidth = 101
        Me.colMAX_RECALL_DATE.Name = "colMAX_RECALL_DATE"
        Me.colMAX_RECALL_DATE.OptionsColumn.FixedWidth = True
        '
        'colNOTES
        '
        Me.colNOTES.AppearanceCell.Options.UseTextOptions = True
        Me.colNOTES.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colNOTES.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colNOTES.AppearanceHeader.Options.UseTextOptions = True
        Me.colNOTES.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colNOTES, "colNOTES")
        Me.colNOTES.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colNOTES.FieldName = "NOTES"
        Me.colNOTES.MinWidth = 120
        Me.colNOTES.Name = "colNOTES"
        Me.colNOTES.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.AcceptsReturn = False
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        Me.RepositoryItemMemoEdit1.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'colUnboundPhone
        '
        Me.colUnboundPhone.AppearanceCell.Options.UseTextOptions = True
        Me.colUnboundPhone.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colUnboundPhone.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colUnboundPhone.AppearanceHeader.Options.UseTextOptions = True
        Me.colUnboundPhone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colUnboundPhone, "colUnboundPhone")
        Me.colUnboundPhone.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colUnboundPhone.FieldName = "colUnboundPhone"
        Me.colUnboundPhone.MinWidth = 250
        Me.colUnboundPhone.Name = "colUnboundPhone"
        Me.colUnboundPhone.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colUnboundPhone.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colGENISI
        '
        Me.colGENISI.AppearanceHeader.Options.UseTextOptions = True
        Me.colGENISI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colGENISI, "colGENISI")
        Me.colGENISI.FieldName = "GENISI"
        Me.colGENISI.Name = "colGENISI"
        '
        'colEMAIL
        '
        Me.colEMAIL.AppearanceHeader.Options.UseTextOptions = True
        Me.colEMAIL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colEMAIL, "colEMAIL")
        Me.colEMAIL.FieldName = "EMAIL"
        Me.colEMAIL.Name = "colEMAIL"
        '
        'colDIEFTINSI
        '
        Me.colDIEFTINSI.AppearanceHeader.Options.UseTextOptions = True
        Me.colDIEFTINSI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colDIEFTINSI, "colDIEFTINSI")
        Me.colDIEFTINSI.FieldName = "DIEFTINSI"
        Me.colDIEFTINSI.Name = "colDIEFTINSI"
        '
        'colPOLI
        '
        Me.colPOLI.AppearanceHeader.Options.UseTextOptions = True
        Me.colPOLI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colPOLI, "colPOLI")
        Me.colPOLI.FieldName = "POLI"
        Me.colPOLI.Name = "colPOLI"
        '
        'colNOMOSPERIOXI
        '
        Me.colNOMOSPERIOXI.AppearanceHeader.Options.UseTextOptions = True
        Me.colNOMOSPERIOXI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colNOMOSPERIOXI, "colNOMOSPERIOXI")
        Me.colNOMOSPERIOXI.FieldName = "NOMOSPERIOXI"
        Me.colNOMOSPERIOXI.Name = "colNOMOSPERIOXI"
        '
        'colTK
        '
        Me.colTK.AppearanceHeader.Options.UseTextOptions = True
        Me.colTK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        resources.ApplyResources(Me.colTK, "colTK")
        Me.colTK.FieldName = "TK"
        Me.colTK.Name = "colTK"
        '
        'ToolTipControllerGrid
        '
        Me.ToolTipControllerGrid.AllowHtmlText = True
        Me.ToolTipControllerGrid.AutoPopDelay = 600000
        '
        'PanelBottomAddEditDelete
        '
        Me.PanelBottomAddEditDelete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnRecalled)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnShow)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.chkStartup)
        resources.ApplyResources(Me.PanelBottomAddEditDelete, "PanelBottomAddEditDelete")
        Me.PanelBottomAddEditDelete.Name = "PanelBottomAddEditDelete"
        '
        'btnRecalled
        '
        resources.ApplyResources(Me.btnRecalled, "btnRecalled")
        Me.btnRecalled.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRecalled.LookAndFeel.UseWindowsXPTheme = True
        Me.btnRecalled.Name = "btnRecalled"
        '
        'btnShow
        '
        resources.ApplyResources(Me.btnShow, "btnShow")
        Me.btnShow.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnShow.LookAndFeel.UseWindowsXPTheme = True
        Me.btnShow.Name = "btnShow"
        '
        'chkStartup
        '
        resources.ApplyResources(Me.chkStartup, "chkStartup")
        Me.chkStartup.Name = "chkStartup"
        Me.chkStartup.Properties.Caption = resources.GetString("chkStartup.Properties.Caption")
        '
        'PanelTop
        '
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Appearance.BackColor = CType(resources.GetObject("PanelTop.Appearance.BackColor"), System.Drawing.Color)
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
        'PanelControlTop
        '
        Me.PanelControlTop.Appearance.BackColor = CType(resources.GetObject("PanelControlTop.Appearance.BackColor"), System.Drawing.Color)
        Me.PanelControlTop.Appearance.Options.UseBackColor = True
        Me.PanelControlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlTop.Controls.Add(Me.dtUntil)
        Me.PanelControlTop.Controls.Add(Me.cboEidopoiiseisFilter)
        Me.PanelControlTop.Controls.Add(Me.LabelControl3)
        Me.PanelControlTop.Controls.Add(Me.lblEws)
        Me.PanelControlTop.Controls.Add(Me.dtFrom)
        Me.PanelControlTop.Controls.Add(Me.lblApo)
        Me.PanelControlTop.Controls.Add(Me.chPeriodos)
        Me.PanelControlTop.Controls.Add(Me.chTrexouses)
        resources.ApplyResources(Me.PanelControlTop, "PanelControlTop")
        Me.PanelControlTop.Name = "PanelControlTop"
        '
        'dtUntil
        '
        resources.ApplyResources(Me.dtUntil, "dtUntil")
        Me.dtUntil.Name = "dtUntil"
        Me.dtUntil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtUntil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtUntil.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'cboEidopoiiseisFilter
        '
        resources.ApplyResources(Me.cboEidopoiiseisFilter, "cboEidopoiiseisFilter")
        Me.cboEidopoiiseisFilter.Name = "cboEidopoiiseisFilter"
        Me.cboEidopoiiseisFilter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboEidopoiiseisFilter.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboEidopoiiseisFilter.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'LabelControl3
        '
        resources.ApplyResources(Me.LabelControl3, "LabelControl3")
        Me.LabelControl3.Name = "LabelControl3"
        '
        'lblEws
        '
        resources.ApplyResources(Me.lblEws, "lblEws")
        Me.lblEws.Name = "lblEws"
        '
        'dtFrom
        '
        resources.ApplyResources(Me.dtFrom, "dtFrom")
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtFrom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'lblApo
        '
        resources.ApplyResources(Me.lblApo, "lblApo")
        Me.lblApo.Name = "lblApo"
        '
        'chPeriodos
        '
        resources.ApplyResources(Me.chPeriodos, "chPeriodos")
        Me.chPeriodos.Name = "chPeriodos"
        Me.chPeriodos.Properties.AutoWidth = True
        Me.chPeriodos.Properties.Caption = resources.GetString("chPeriodos.Properties.Caption")
        Me.chPeriodos.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chPeriodos.Properties.RadioGroupIndex = 0
        Me.chPeriodos.TabStop = False
        '
        'chTrexouses
        '
        resources.ApplyResources(Me.chTrexouses, "chTrexouses")
        Me.chTrexouses.Name = "chTrexouses"
        Me.chTrexouses.Properties.AutoWidth = True
        Me.chTrexouses.Properties.Caption = resources.GetString("chTrexouses.Properties.Caption")
        Me.chTrexouses.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chTrexouses.Properties.RadioGroupIndex = 0
        '
        'lblLoadingData
        '
        Me.lblLoadingData.Appearance.BackColor = CType(resources.GetObject("lblLoadingData.Appearance.BackColor"), System.Drawing.Color)
        resources.ApplyResources(Me.lblLoadingData, "lblLoadingData")
        Me.lblLoadingData.Name = "lblLoadingData"
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GridCtlRecalls
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'ctlRecalls
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.GridCtlRecalls)
        Me.Controls.Add(Me.PanelBottomAddEditDelete)
        Me.Controls.Add(Me.PanelControlTop)
        Me.Name = "ctlRecalls"
        CType(Me.GridCtlRecalls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRecalls1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRecalls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottomAddEditDelete.ResumeLayout(False)
        CType(Me.chkStartup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PanelControlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlTop.ResumeLayout(False)
        Me.PanelControlTop.PerformLayout()
        CType(Me.dtUntil.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtUntil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEidopoiiseisFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPeriodos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chTrexouses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridCtlRecalls As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRecalls As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelBottomAddEditDelete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRecalled As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents DsRecalls1 As MainWrk.dsRecalls
    Friend WithEvents chkStartup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colONOMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEPONIMO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREMIND_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREMINDDAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANSACTIONDATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREMINDDAYS_PLUS_TRANSACTIONDATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAX_RECALL_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOTES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnboundAsthenis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnboundPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGENISI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDIEFTINSI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPOLI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOMOSPERIOXI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolTipControllerGrid As DevExpress.Utils.ToolTipController
    Friend WithEvents PanelControlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chTrexouses As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblApo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chPeriodos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboEidopoiiseisFilter As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtUntil As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEws As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
End Class
