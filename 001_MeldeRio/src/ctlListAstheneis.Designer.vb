<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlListAstheneis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlListAstheneis))
        Me.GridCtlListAstheneis = New DevExpress.XtraGrid.GridControl()
        Me.BaseListAstheneis = New MeldeRio.BaseListAstheneis()
        Me.GridViewListAstheneis = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEPONIMO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditAutoHeight = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colONOMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPATRONIMO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMITRONIMO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUBColumnPhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSIMIOSEIS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDIEFTINSI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOMOSPERIOXI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPOLI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEPAGELMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSISTISAS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colASFAL_DESCRIPTION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGENISI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMAIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colISTOSELIDA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIMEROMINIAKATAXORISIS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTAFTOTITA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAFM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colREMIND = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colREMINDDAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUBColumnFylo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPROVIDER_NAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAMKA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolTipControllerGrid = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelBottomAddEditDelete = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelBottomSelect = New DevExpress.XtraEditors.PanelControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEpilogi = New DevExpress.XtraEditors.SimpleButton()
        Me.ASTHENEISLISTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ASTHENEIS_LIST_TableAdapter = New MeldeRio.BaseListAstheneisTableAdapters.ASTHENEIS_LIST_TableAdapter()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridCtlListAstheneis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaseListAstheneis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewListAstheneis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditAutoHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottomAddEditDelete.SuspendLayout()
        CType(Me.PanelBottomSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottomSelect.SuspendLayout()
        CType(Me.ASTHENEISLISTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridCtlListAstheneis
        '
        resources.ApplyResources(Me.GridCtlListAstheneis, "GridCtlListAstheneis")
        Me.GridCtlListAstheneis.DataSource = Me.BaseListAstheneis
        '
        '
        '
        Me.GridCtlListAstheneis.EmbeddedNavigator.AccessibleDescription = resources.GetString("GridCtlListAstheneis.EmbeddedNavigator.AccessibleDescription")
        Me.GridCtlListAstheneis.EmbeddedNavigator.AccessibleName = resources.GetString("GridCtlListAstheneis.EmbeddedNavigator.AccessibleName")
        Me.GridCtlListAstheneis.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridCtlListAstheneis.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridCtlListAstheneis.EmbeddedNavigator.BackgroundImage = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.BackgroundImage"), System.Drawing.Image)
        Me.GridCtlListAstheneis.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridCtlListAstheneis.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridCtlListAstheneis.EmbeddedNavigator.MaximumSize = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.MaximumSize"), System.Drawing.Size)
        Me.GridCtlListAstheneis.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridCtlListAstheneis.EmbeddedNavigator.ToolTip = resources.GetString("GridCtlListAstheneis.EmbeddedNavigator.ToolTip")
        Me.GridCtlListAstheneis.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridCtlListAstheneis.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.GridCtlListAstheneis.EmbeddedNavigator.ToolTipTitle = resources.GetString("GridCtlListAstheneis.EmbeddedNavigator.ToolTipTitle")
        Me.GridCtlListAstheneis.MainView = Me.GridViewListAstheneis
        Me.GridCtlListAstheneis.Name = "GridCtlListAstheneis"
        Me.GridCtlListAstheneis.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditAutoHeight})
        Me.GridCtlListAstheneis.ToolTipController = Me.ToolTipControllerGrid
        Me.GridCtlListAstheneis.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewListAstheneis})
        '
        'BaseListAstheneis
        '
        Me.BaseListAstheneis.DataSetName = "BaseListAstheneis"
        Me.BaseListAstheneis.Locale = New System.Globalization.CultureInfo("el-GR")
        Me.BaseListAstheneis.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewListAstheneis
        '
        Me.GridViewListAstheneis.Appearance.Row.GradientMode = CType(resources.GetObject("GridViewListAstheneis.Appearance.Row.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewListAstheneis.Appearance.Row.Image = CType(resources.GetObject("GridViewListAstheneis.Appearance.Row.Image"), System.Drawing.Image)
        Me.GridViewListAstheneis.Appearance.Row.Options.UseTextOptions = True
        Me.GridViewListAstheneis.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridViewListAstheneis.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewListAstheneis.AppearancePrint.HeaderPanel.GradientMode = CType(resources.GetObject("GridViewListAstheneis.AppearancePrint.HeaderPanel.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewListAstheneis.AppearancePrint.HeaderPanel.Image = CType(resources.GetObject("GridViewListAstheneis.AppearancePrint.HeaderPanel.Image"), System.Drawing.Image)
        Me.GridViewListAstheneis.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewListAstheneis.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridViewListAstheneis.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewListAstheneis.AppearancePrint.Row.GradientMode = CType(resources.GetObject("GridViewListAstheneis.AppearancePrint.Row.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewListAstheneis.AppearancePrint.Row.Image = CType(resources.GetObject("GridViewListAstheneis.AppearancePrint.Row.Image"), System.Drawing.Image)
        Me.GridViewListAstheneis.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridViewListAstheneis.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        resources.ApplyResources(Me.GridViewListAstheneis, "GridViewListAstheneis")
        Me.GridViewListAstheneis.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEPONIMO, Me.colONOMA, Me.colPATRONIMO, Me.colMITRONIMO, Me.colUBColumnPhone, Me.colSIMIOSEIS, Me.colDIEFTINSI, Me.colNOMOSPERIOXI, Me.colPOLI, Me.colTK, Me.colEPAGELMA, Me.colSISTISAS, Me.colASFAL_DESCRIPTION, Me.colGENISI, Me.colEMAIL, Me.colISTOSELIDA, Me.colIMEROMINIAKATAXORISIS, Me.colTAFTOTITA, Me.colAFM, Me.colREMIND, Me.colREMINDDAYS, Me.colID, Me.colUBColumnFylo, Me.colPROVIDER_NAME, Me.colAMKA})
        Me.GridViewListAstheneis.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewListAstheneis.GridControl = Me.GridCtlListAstheneis
        Me.GridViewListAstheneis.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(CType(resources.GetObject("GridViewListAstheneis.GroupSummary"), DevExpress.Data.SummaryItemType), resources.GetString("GridViewListAstheneis.GroupSummary1"), CType(resources.GetObject("GridViewListAstheneis.GroupSummary2"), DevExpress.XtraGrid.Columns.GridColumn), resources.GetString("GridViewListAstheneis.GroupSummary3"))})
        Me.GridViewListAstheneis.Name = "GridViewListAstheneis"
        Me.GridViewListAstheneis.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewListAstheneis.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewListAstheneis.OptionsBehavior.Editable = False
        Me.GridViewListAstheneis.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewListAstheneis.OptionsFind.AlwaysVisible = True
        Me.GridViewListAstheneis.OptionsFind.FindDelay = 100
        Me.GridViewListAstheneis.OptionsFind.ShowCloseButton = False
        Me.GridViewListAstheneis.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridViewListAstheneis.OptionsLayout.LayoutVersion = "13.5"
        Me.GridViewListAstheneis.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridViewListAstheneis.OptionsPrint.PrintFilterInfo = True
        Me.GridViewListAstheneis.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewListAstheneis.OptionsView.ColumnAutoWidth = False
        Me.GridViewListAstheneis.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewListAstheneis.OptionsView.RowAutoHeight = True
        Me.GridViewListAstheneis.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colEPONIMO, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colEPONIMO
        '
        resources.ApplyResources(Me.colEPONIMO, "colEPONIMO")
        Me.colEPONIMO.ColumnEdit = Me.RepositoryItemMemoEditAutoHeight
        Me.colEPONIMO.FieldName = "EPONIMO"
        Me.colEPONIMO.Name = "colEPONIMO"
        Me.colEPONIMO.OptionsColumn.AllowShowHide = False
        '
        'RepositoryItemMemoEditAutoHeight
        '
        Me.RepositoryItemMemoEditAutoHeight.AcceptsReturn = False
        resources.ApplyResources(Me.RepositoryItemMemoEditAutoHeight, "RepositoryItemMemoEditAutoHeight")
        Me.RepositoryItemMemoEditAutoHeight.Appearance.GradientMode = CType(resources.GetObject("RepositoryItemMemoEditAutoHeight.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemMemoEditAutoHeight.Appearance.Image = CType(resources.GetObject("RepositoryItemMemoEditAutoHeight.Appearance.Image"), System.Drawing.Image)
        Me.RepositoryItemMemoEditAutoHeight.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemMemoEditAutoHeight.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.RepositoryItemMemoEditAutoHeight.Name = "RepositoryItemMemoEditAutoHeight"
        Me.RepositoryItemMemoEditAutoHeight.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'colONOMA
        '
        resources.ApplyResources(Me.colONOMA, "colONOMA")
        Me.colONOMA.ColumnEdit = Me.RepositoryItemMemoEditAutoHeight
        Me.colONOMA.FieldName = "ONOMA"
        Me.colONOMA.Name = "colONOMA"
        '
        'colPATRONIMO
        '
        resources.ApplyResources(Me.colPATRONIMO, "colPATRONIMO")
        Me.colPATRONIMO.FieldName = "PATRONIMO"
        Me.colPATRONIMO.Name = "colPATRONIMO"
        '
        'colMITRONIMO
        '
        resources.ApplyResources(Me.colMITRONIMO, "colMITRONIMO")
        Me.colMITRONIMO.FieldName = "MITRONIMO"
        Me.colMITRONIMO.Name = "colMITRONIMO"
        '
        'colUBColumnPhone
        '
        resources.ApplyResources(Me.colUBColumnPhone, "colUBColumnPhone")
        Me.colUBColumnPhone.ColumnEdit = Me.RepositoryItemMemoEditAutoHeight
        Me.colUBColumnPhone.FieldName = "colUBColumnPhone"
        Me.colUBColumnPhone.Name = "colUBColumnPhone"
        Me.colUBColumnPhone.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colUBColumnPhone.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSIMIOSEIS
        '
        resources.ApplyResources(Me.colSIMIOSEIS, "colSIMIOSEIS")
        Me.colSIMIOSEIS.ColumnEdit = Me.RepositoryItemMemoEditAutoHeight
        Me.colSIMIOSEIS.FieldName = "SIMIOSEIS"
        Me.colSIMIOSEIS.Name = "colSIMIOSEIS"
        Me.colSIMIOSEIS.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'colDIEFTINSI
        '
        resources.ApplyResources(Me.colDIEFTINSI, "colDIEFTINSI")
        Me.colDIEFTINSI.FieldName = "DIEFTINSI"
        Me.colDIEFTINSI.Name = "colDIEFTINSI"
        '
        'colNOMOSPERIOXI
        '
        resources.ApplyResources(Me.colNOMOSPERIOXI, "colNOMOSPERIOXI")
        Me.colNOMOSPERIOXI.FieldName = "NOMOSPERIOXI"
        Me.colNOMOSPERIOXI.Name = "colNOMOSPERIOXI"
        '
        'colPOLI
        '
        resources.ApplyResources(Me.colPOLI, "colPOLI")
        Me.colPOLI.FieldName = "POLI"
        Me.colPOLI.Name = "colPOLI"
        '
        'colTK
        '
        resources.ApplyResources(Me.colTK, "colTK")
        Me.colTK.FieldName = "TK"
        Me.colTK.Name = "colTK"
        '
        'colEPAGELMA
        '
        resources.ApplyResources(Me.colEPAGELMA, "colEPAGELMA")
        Me.colEPAGELMA.FieldName = "EPAGELMA"
        Me.colEPAGELMA.Name = "colEPAGELMA"
        '
        'colSISTISAS
        '
        resources.ApplyResources(Me.colSISTISAS, "colSISTISAS")
        Me.colSISTISAS.FieldName = "SISTISAS"
        Me.colSISTISAS.Name = "colSISTISAS"
        '
        'colASFAL_DESCRIPTION
        '
        resources.ApplyResources(Me.colASFAL_DESCRIPTION, "colASFAL_DESCRIPTION")
        Me.colASFAL_DESCRIPTION.FieldName = "ASFAL_DESCRIPTION"
        Me.colASFAL_DESCRIPTION.Name = "colASFAL_DESCRIPTION"
        '
        'colGENISI
        '
        resources.ApplyResources(Me.colGENISI, "colGENISI")
        Me.colGENISI.FieldName = "GENISI"
        Me.colGENISI.Name = "colGENISI"
        '
        'colEMAIL
        '
        resources.ApplyResources(Me.colEMAIL, "colEMAIL")
        Me.colEMAIL.FieldName = "EMAIL"
        Me.colEMAIL.Name = "colEMAIL"
        '
        'colISTOSELIDA
        '
        resources.ApplyResources(Me.colISTOSELIDA, "colISTOSELIDA")
        Me.colISTOSELIDA.FieldName = "ISTOSELIDA"
        Me.colISTOSELIDA.Name = "colISTOSELIDA"
        '
        'colIMEROMINIAKATAXORISIS
        '
        resources.ApplyResources(Me.colIMEROMINIAKATAXORISIS, "colIMEROMINIAKATAXORISIS")
        Me.colIMEROMINIAKATAXORISIS.FieldName = "IMEROMINIAKATAXORISIS"
        Me.colIMEROMINIAKATAXORISIS.Name = "colIMEROMINIAKATAXORISIS"
        '
        'colTAFTOTITA
        '
        resources.ApplyResources(Me.colTAFTOTITA, "colTAFTOTITA")
        Me.colTAFTOTITA.FieldName = "TAFTOTITA"
        Me.colTAFTOTITA.Name = "colTAFTOTITA"
        '
        'colAFM
        '
        resources.ApplyResources(Me.colAFM, "colAFM")
        Me.colAFM.FieldName = "AFM"
        Me.colAFM.Name = "colAFM"
        '
        'colREMIND
        '
        resources.ApplyResources(Me.colREMIND, "colREMIND")
        Me.colREMIND.FieldName = "REMIND"
        Me.colREMIND.Name = "colREMIND"
        '
        'colREMINDDAYS
        '
        resources.ApplyResources(Me.colREMINDDAYS, "colREMINDDAYS")
        Me.colREMINDDAYS.FieldName = "REMINDDAYS"
        Me.colREMINDDAYS.Name = "colREMINDDAYS"
        '
        'colID
        '
        resources.ApplyResources(Me.colID, "colID")
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colUBColumnFylo
        '
        resources.ApplyResources(Me.colUBColumnFylo, "colUBColumnFylo")
        Me.colUBColumnFylo.FieldName = "colUBColumnFylo"
        Me.colUBColumnFylo.Name = "colUBColumnFylo"
        Me.colUBColumnFylo.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colPROVIDER_NAME
        '
        resources.ApplyResources(Me.colPROVIDER_NAME, "colPROVIDER_NAME")
        Me.colPROVIDER_NAME.FieldName = "PROVIDER_NAME"
        Me.colPROVIDER_NAME.Name = "colPROVIDER_NAME"
        '
        'colAMKA
        '
        resources.ApplyResources(Me.colAMKA, "colAMKA")
        Me.colAMKA.FieldName = "AMKA"
        Me.colAMKA.Name = "colAMKA"
        '
        'ToolTipControllerGrid
        '
        Me.ToolTipControllerGrid.AllowHtmlText = True
        Me.ToolTipControllerGrid.AutoPopDelay = 600000
        '
        'PanelTop
        '
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.PanelTop, CType(resources.GetObject("PanelTop.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.PanelTop.Appearance.BackColor = CType(resources.GetObject("PanelTop.Appearance.BackColor"), System.Drawing.Color)
        Me.PanelTop.Appearance.GradientMode = CType(resources.GetObject("PanelTop.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.PanelTop.Appearance.Image = CType(resources.GetObject("PanelTop.Appearance.Image"), System.Drawing.Image)
        Me.PanelTop.Appearance.Options.UseBackColor = True
        Me.PanelTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelTop.Controls.Add(Me.btnRefresh)
        Me.PanelTop.Controls.Add(Me.btnExport)
        Me.PanelTop.Controls.Add(Me.btnPrint)
        Me.PanelTop.Name = "PanelTop"
        Me.ToolTipControllerGrid.SetTitle(Me.PanelTop, resources.GetString("PanelTop.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.PanelTop, resources.GetString("PanelTop.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.PanelTop, CType(resources.GetObject("PanelTop.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'btnRefresh
        '
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Image = My.Resources.Resources.Refresh_16x16
        Me.btnRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Image = My.Resources.Resources.Excel_2007_16x16
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.Name = "btnExport"
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Image = My.Resources.Resources.printer_16x16
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPrint.Name = "btnPrint"
        '
        'PanelBottomAddEditDelete
        '
        resources.ApplyResources(Me.PanelBottomAddEditDelete, "PanelBottomAddEditDelete")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.PanelBottomAddEditDelete, CType(resources.GetObject("PanelBottomAddEditDelete.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.PanelBottomAddEditDelete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnDelete)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnAdd)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnShow)
        Me.PanelBottomAddEditDelete.Name = "PanelBottomAddEditDelete"
        Me.ToolTipControllerGrid.SetTitle(Me.PanelBottomAddEditDelete, resources.GetString("PanelBottomAddEditDelete.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.PanelBottomAddEditDelete, resources.GetString("PanelBottomAddEditDelete.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.PanelBottomAddEditDelete, CType(resources.GetObject("PanelBottomAddEditDelete.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDelete.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDelete.Name = "btnDelete"
        '
        'btnAdd
        '
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAdd.LookAndFeel.UseWindowsXPTheme = True
        Me.btnAdd.Name = "btnAdd"
        '
        'btnShow
        '
        resources.ApplyResources(Me.btnShow, "btnShow")
        Me.btnShow.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnShow.LookAndFeel.UseWindowsXPTheme = True
        Me.btnShow.Name = "btnShow"
        '
        'PanelBottomSelect
        '
        resources.ApplyResources(Me.PanelBottomSelect, "PanelBottomSelect")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.PanelBottomSelect, CType(resources.GetObject("PanelBottomSelect.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.PanelBottomSelect.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBottomSelect.Controls.Add(Me.btnClose)
        Me.PanelBottomSelect.Controls.Add(Me.btnEpilogi)
        Me.PanelBottomSelect.Name = "PanelBottomSelect"
        Me.ToolTipControllerGrid.SetTitle(Me.PanelBottomSelect, resources.GetString("PanelBottomSelect.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.PanelBottomSelect, resources.GetString("PanelBottomSelect.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.PanelBottomSelect, CType(resources.GetObject("PanelBottomSelect.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnClose.LookAndFeel.UseWindowsXPTheme = True
        Me.btnClose.Name = "btnClose"
        '
        'btnEpilogi
        '
        resources.ApplyResources(Me.btnEpilogi, "btnEpilogi")
        Me.btnEpilogi.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnEpilogi.LookAndFeel.UseWindowsXPTheme = True
        Me.btnEpilogi.Name = "btnEpilogi"
        '
        'ASTHENEISLISTBindingSource
        '
        Me.ASTHENEISLISTBindingSource.DataMember = "ASTHENEIS_LIST"
        Me.ASTHENEISLISTBindingSource.DataSource = Me.BaseListAstheneis
        '
        'ASTHENEIS_LIST_TableAdapter
        '
        Me.ASTHENEIS_LIST_TableAdapter.ClearBeforeFill = True
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        Me.PrintingSystem1.Watermark.Text = resources.GetString("PrintingSystem1.Watermark.Text")
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GridCtlListAstheneis
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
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
        'ctlListAstheneis
        '
        resources.ApplyResources(Me, "$this")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me, CType(resources.GetObject("$this.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.GridCtlListAstheneis)
        Me.Controls.Add(Me.PanelBottomSelect)
        Me.Controls.Add(Me.PanelBottomAddEditDelete)
        Me.Name = "ctlListAstheneis"
        Me.ToolTipControllerGrid.SetTitle(Me, resources.GetString("$this.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me, CType(resources.GetObject("$this.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        CType(Me.GridCtlListAstheneis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaseListAstheneis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewListAstheneis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditAutoHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottomAddEditDelete.ResumeLayout(False)
        CType(Me.PanelBottomSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottomSelect.ResumeLayout(False)
        CType(Me.ASTHENEISLISTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridCtlListAstheneis As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewListAstheneis As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBottomAddEditDelete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBottomSelect As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEpilogi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ASTHENEISLISTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BaseListAstheneis As MeldeRio.BaseListAstheneis
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colONOMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEPONIMO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPATRONIMO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDIEFTINSI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOMOSPERIOXI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPOLI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEPAGELMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTAFTOTITA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGENISI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colISTOSELIDA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSISTISAS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIMEROMINIAKATAXORISIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSIMIOSEIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREMIND As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREMINDDAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAFM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ASTHENEIS_LIST_TableAdapter As MeldeRio.BaseListAstheneisTableAdapters.ASTHENEIS_LIST_TableAdapter
    Friend WithEvents colUBColumnPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colASFAL_DESCRIPTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents colUBColumnFylo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipControllerGrid As DevExpress.Utils.ToolTipController
    Friend WithEvents colPROVIDER_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMITRONIMO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditAutoHeight As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colAMKA As DevExpress.XtraGrid.Columns.GridColumn

End Class
