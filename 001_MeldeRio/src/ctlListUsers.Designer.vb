<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlListUsers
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlListUsers))
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl
        Me.GridCtlListUsers = New DevExpress.XtraGrid.GridControl
        Me.DsProviders = New MainWrk.dsProviders
        Me.GridViewListUsers = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLAST_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMOBILE_PHONE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLANDLINE_PHONE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNOTES = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPROVIDERTYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEditAutoHeight = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.ToolTipControllerGrid = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelBottomAddEditDelete = New DevExpress.XtraEditors.PanelControl
        Me.chRoles = New DevExpress.XtraEditors.CheckEdit
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonItemDiagrafiSysxetisisResource = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemAddSysxetisiResource = New DevExpress.XtraBars.BarButtonItem
        Me.btnDropDownMore = New DevExpress.XtraEditors.DropDownButton
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton
        Me.btnShow = New DevExpress.XtraEditors.SimpleButton
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.GridCtlListUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsProviders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewListUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditAutoHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottomAddEditDelete.SuspendLayout()
        CType(Me.chRoles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRefresh
        '
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Image = My.Resources.Resources.Refresh_16x16
        Me.btnRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.Name = "btnRefresh"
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
        Me.PanelTop.Name = "PanelTop"
        Me.ToolTipControllerGrid.SetTitle(Me.PanelTop, resources.GetString("PanelTop.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.PanelTop, resources.GetString("PanelTop.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.PanelTop, CType(resources.GetObject("PanelTop.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'GridCtlListUsers
        '
        resources.ApplyResources(Me.GridCtlListUsers, "GridCtlListUsers")
        Me.GridCtlListUsers.DataSource = Me.DsProviders
        '
        '
        '
        Me.GridCtlListUsers.EmbeddedNavigator.AccessibleDescription = resources.GetString("GridCtlListUsers.EmbeddedNavigator.AccessibleDescription")
        Me.GridCtlListUsers.EmbeddedNavigator.AccessibleName = resources.GetString("GridCtlListUsers.EmbeddedNavigator.AccessibleName")
        Me.GridCtlListUsers.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridCtlListUsers.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridCtlListUsers.EmbeddedNavigator.BackgroundImage = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.BackgroundImage"), System.Drawing.Image)
        Me.GridCtlListUsers.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridCtlListUsers.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridCtlListUsers.EmbeddedNavigator.MaximumSize = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.MaximumSize"), System.Drawing.Size)
        Me.GridCtlListUsers.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridCtlListUsers.EmbeddedNavigator.ToolTip = resources.GetString("GridCtlListUsers.EmbeddedNavigator.ToolTip")
        Me.GridCtlListUsers.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridCtlListUsers.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.GridCtlListUsers.EmbeddedNavigator.ToolTipTitle = resources.GetString("GridCtlListUsers.EmbeddedNavigator.ToolTipTitle")
        Me.GridCtlListUsers.MainView = Me.GridViewListUsers
        Me.GridCtlListUsers.Name = "GridCtlListUsers"
        Me.GridCtlListUsers.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditAutoHeight})
        Me.GridCtlListUsers.ToolTipController = Me.ToolTipControllerGrid
        Me.GridCtlListUsers.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewListUsers})
        '
        'DsProviders
        '
        Me.DsProviders.DataSetName = "dsProviders"
        Me.DsProviders.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewListUsers
        '
        Me.GridViewListUsers.Appearance.Row.GradientMode = CType(resources.GetObject("GridViewListUsers.Appearance.Row.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewListUsers.Appearance.Row.Image = CType(resources.GetObject("GridViewListUsers.Appearance.Row.Image"), System.Drawing.Image)
        Me.GridViewListUsers.Appearance.Row.Options.UseTextOptions = True
        Me.GridViewListUsers.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridViewListUsers.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewListUsers.AppearancePrint.HeaderPanel.GradientMode = CType(resources.GetObject("GridViewListUsers.AppearancePrint.HeaderPanel.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewListUsers.AppearancePrint.HeaderPanel.Image = CType(resources.GetObject("GridViewListUsers.AppearancePrint.HeaderPanel.Image"), System.Drawing.Image)
        Me.GridViewListUsers.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewListUsers.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridViewListUsers.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewListUsers.AppearancePrint.Row.GradientMode = CType(resources.GetObject("GridViewListUsers.AppearancePrint.Row.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewListUsers.AppearancePrint.Row.Image = CType(resources.GetObject("GridViewListUsers.AppearancePrint.Row.Image"), System.Drawing.Image)
        Me.GridViewListUsers.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridViewListUsers.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        resources.ApplyResources(Me.GridViewListUsers, "GridViewListUsers")
        Me.GridViewListUsers.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colLAST_NAME, Me.colNAME, Me.colMOBILE_PHONE, Me.colLANDLINE_PHONE, Me.colNOTES, Me.colPROVIDERTYPE})
        Me.GridViewListUsers.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridViewListUsers.GridControl = Me.GridCtlListUsers
        Me.GridViewListUsers.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(CType(resources.GetObject("GridViewListUsers.GroupSummary"), DevExpress.Data.SummaryItemType), resources.GetString("GridViewListUsers.GroupSummary1"), CType(resources.GetObject("GridViewListUsers.GroupSummary2"), DevExpress.XtraGrid.Columns.GridColumn), resources.GetString("GridViewListUsers.GroupSummary3"))})
        Me.GridViewListUsers.Name = "GridViewListUsers"
        Me.GridViewListUsers.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewListUsers.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewListUsers.OptionsBehavior.Editable = False
        Me.GridViewListUsers.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewListUsers.OptionsFind.AlwaysVisible = True
        Me.GridViewListUsers.OptionsFind.FindDelay = 100
        Me.GridViewListUsers.OptionsFind.ShowCloseButton = False
        Me.GridViewListUsers.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridViewListUsers.OptionsLayout.LayoutVersion = "13.5"
        Me.GridViewListUsers.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridViewListUsers.OptionsPrint.PrintFilterInfo = True
        Me.GridViewListUsers.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewListUsers.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewListUsers.OptionsView.RowAutoHeight = True
        '
        'colID
        '
        resources.ApplyResources(Me.colID, "colID")
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colLAST_NAME
        '
        resources.ApplyResources(Me.colLAST_NAME, "colLAST_NAME")
        Me.colLAST_NAME.FieldName = "LAST_NAME"
        Me.colLAST_NAME.MinWidth = 150
        Me.colLAST_NAME.Name = "colLAST_NAME"
        '
        'colNAME
        '
        resources.ApplyResources(Me.colNAME, "colNAME")
        Me.colNAME.FieldName = "NAME"
        Me.colNAME.MinWidth = 120
        Me.colNAME.Name = "colNAME"
        '
        'colMOBILE_PHONE
        '
        resources.ApplyResources(Me.colMOBILE_PHONE, "colMOBILE_PHONE")
        Me.colMOBILE_PHONE.FieldName = "MOBILE_PHONE"
        Me.colMOBILE_PHONE.MinWidth = 150
        Me.colMOBILE_PHONE.Name = "colMOBILE_PHONE"
        '
        'colLANDLINE_PHONE
        '
        resources.ApplyResources(Me.colLANDLINE_PHONE, "colLANDLINE_PHONE")
        Me.colLANDLINE_PHONE.FieldName = "LANDLINE_PHONE"
        Me.colLANDLINE_PHONE.MinWidth = 150
        Me.colLANDLINE_PHONE.Name = "colLANDLINE_PHONE"
        '
        'colNOTES
        '
        resources.ApplyResources(Me.colNOTES, "colNOTES")
        Me.colNOTES.FieldName = "NOTES"
        Me.colNOTES.Name = "colNOTES"
        '
        'colPROVIDERTYPE
        '
        resources.ApplyResources(Me.colPROVIDERTYPE, "colPROVIDERTYPE")
        Me.colPROVIDERTYPE.FieldName = "PROVIDERTYPE"
        Me.colPROVIDERTYPE.Name = "colPROVIDERTYPE"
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
        'ToolTipControllerGrid
        '
        Me.ToolTipControllerGrid.AllowHtmlText = True
        Me.ToolTipControllerGrid.AutoPopDelay = 600000
        '
        'PanelBottomAddEditDelete
        '
        resources.ApplyResources(Me.PanelBottomAddEditDelete, "PanelBottomAddEditDelete")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.PanelBottomAddEditDelete, CType(resources.GetObject("PanelBottomAddEditDelete.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.PanelBottomAddEditDelete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBottomAddEditDelete.Controls.Add(Me.chRoles)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnDropDownMore)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnDelete)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnAdd)
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnShow)
        Me.PanelBottomAddEditDelete.Name = "PanelBottomAddEditDelete"
        Me.ToolTipControllerGrid.SetTitle(Me.PanelBottomAddEditDelete, resources.GetString("PanelBottomAddEditDelete.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.PanelBottomAddEditDelete, resources.GetString("PanelBottomAddEditDelete.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.PanelBottomAddEditDelete, CType(resources.GetObject("PanelBottomAddEditDelete.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'chRoles
        '
        resources.ApplyResources(Me.chRoles, "chRoles")
        Me.chRoles.MenuManager = Me.BarManager1
        Me.chRoles.Name = "chRoles"
        Me.chRoles.Properties.AccessibleDescription = resources.GetString("chRoles.Properties.AccessibleDescription")
        Me.chRoles.Properties.AccessibleName = resources.GetString("chRoles.Properties.AccessibleName")
        Me.chRoles.Properties.AutoHeight = CType(resources.GetObject("chRoles.Properties.AutoHeight"), Boolean)
        Me.chRoles.Properties.Caption = resources.GetString("chRoles.Properties.Caption")
        Me.chRoles.Properties.DisplayValueChecked = resources.GetString("chRoles.Properties.DisplayValueChecked")
        Me.chRoles.Properties.DisplayValueGrayed = resources.GetString("chRoles.Properties.DisplayValueGrayed")
        Me.chRoles.Properties.DisplayValueUnchecked = resources.GetString("chRoles.Properties.DisplayValueUnchecked")
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemDiagrafiSysxetisisResource, Me.BarButtonItemAddSysxetisiResource})
        Me.BarManager1.MaxItemId = 2
        '
        'barDockControlTop
        '
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.barDockControlTop, CType(resources.GetObject("barDockControlTop.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.barDockControlTop.Appearance.GradientMode = CType(resources.GetObject("barDockControlTop.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlTop.Appearance.Image = CType(resources.GetObject("barDockControlTop.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlTop.CausesValidation = False
        Me.ToolTipControllerGrid.SetTitle(Me.barDockControlTop, resources.GetString("barDockControlTop.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.barDockControlTop, resources.GetString("barDockControlTop.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.barDockControlTop, CType(resources.GetObject("barDockControlTop.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'barDockControlBottom
        '
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.barDockControlBottom, CType(resources.GetObject("barDockControlBottom.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.barDockControlBottom.Appearance.GradientMode = CType(resources.GetObject("barDockControlBottom.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlBottom.Appearance.Image = CType(resources.GetObject("barDockControlBottom.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlBottom.CausesValidation = False
        Me.ToolTipControllerGrid.SetTitle(Me.barDockControlBottom, resources.GetString("barDockControlBottom.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.barDockControlBottom, resources.GetString("barDockControlBottom.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.barDockControlBottom, CType(resources.GetObject("barDockControlBottom.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'barDockControlLeft
        '
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.barDockControlLeft, CType(resources.GetObject("barDockControlLeft.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.barDockControlLeft.Appearance.GradientMode = CType(resources.GetObject("barDockControlLeft.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlLeft.Appearance.Image = CType(resources.GetObject("barDockControlLeft.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlLeft.CausesValidation = False
        Me.ToolTipControllerGrid.SetTitle(Me.barDockControlLeft, resources.GetString("barDockControlLeft.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.barDockControlLeft, resources.GetString("barDockControlLeft.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.barDockControlLeft, CType(resources.GetObject("barDockControlLeft.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'barDockControlRight
        '
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me.barDockControlRight, CType(resources.GetObject("barDockControlRight.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.barDockControlRight.Appearance.GradientMode = CType(resources.GetObject("barDockControlRight.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlRight.Appearance.Image = CType(resources.GetObject("barDockControlRight.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlRight.CausesValidation = False
        Me.ToolTipControllerGrid.SetTitle(Me.barDockControlRight, resources.GetString("barDockControlRight.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me.barDockControlRight, resources.GetString("barDockControlRight.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me.barDockControlRight, CType(resources.GetObject("barDockControlRight.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        '
        'BarButtonItemDiagrafiSysxetisisResource
        '
        resources.ApplyResources(Me.BarButtonItemDiagrafiSysxetisisResource, "BarButtonItemDiagrafiSysxetisisResource")
        Me.BarButtonItemDiagrafiSysxetisisResource.Id = 0
        Me.BarButtonItemDiagrafiSysxetisisResource.Name = "BarButtonItemDiagrafiSysxetisisResource"
        '
        'BarButtonItemAddSysxetisiResource
        '
        resources.ApplyResources(Me.BarButtonItemAddSysxetisiResource, "BarButtonItemAddSysxetisiResource")
        Me.BarButtonItemAddSysxetisiResource.Id = 1
        Me.BarButtonItemAddSysxetisiResource.Name = "BarButtonItemAddSysxetisiResource"
        '
        'btnDropDownMore
        '
        resources.ApplyResources(Me.btnDropDownMore, "btnDropDownMore")
        Me.btnDropDownMore.DropDownControl = Me.PopupMenu1
        Me.btnDropDownMore.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDropDownMore.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDropDownMore.Name = "btnDropDownMore"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDiagrafiSysxetisisResource), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAddSysxetisiResource)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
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
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        Me.PrintingSystem1.Watermark.Text = resources.GetString("PrintingSystem1.Watermark.Text")
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GridCtlListUsers
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'ctlListUsers
        '
        resources.ApplyResources(Me, "$this")
        Me.ToolTipControllerGrid.SetAllowHtmlText(Me, CType(resources.GetObject("$this.AllowHtmlText"), DevExpress.Utils.DefaultBoolean))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.GridCtlListUsers)
        Me.Controls.Add(Me.PanelBottomAddEditDelete)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ctlListUsers"
        Me.ToolTipControllerGrid.SetTitle(Me, resources.GetString("$this.Title"))
        Me.ToolTipControllerGrid.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ToolTipControllerGrid.SetToolTipIconType(Me, CType(resources.GetObject("$this.ToolTipIconType"), DevExpress.Utils.ToolTipIconType))
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.GridCtlListUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsProviders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewListUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditAutoHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottomAddEditDelete.ResumeLayout(False)
        CType(Me.chRoles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridCtlListUsers As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewListUsers As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemMemoEditAutoHeight As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents ToolTipControllerGrid As DevExpress.Utils.ToolTipController
    Friend WithEvents PanelBottomAddEditDelete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents DsProviders As MainWrk.dsProviders
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLAST_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMOBILE_PHONE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLANDLINE_PHONE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDropDownMore As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItemDiagrafiSysxetisisResource As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAddSysxetisiResource As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents colPROVIDERTYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chRoles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colNOTES As DevExpress.XtraGrid.Columns.GridColumn
End Class
