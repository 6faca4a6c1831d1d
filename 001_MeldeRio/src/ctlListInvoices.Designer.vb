<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlListInvoices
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlListInvoices))
        Me.PanelBottomAddEditDelete = New DevExpress.XtraEditors.PanelControl()
        Me.btnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNewInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.GridCtlList = New DevExpress.XtraGrid.GridControl()
        Me.DsInvoices = New MainWrk.dsInvoices()
        Me.GridViewList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colISSUE_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSERIES_ABBREVIATION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSERIAL_NUMBER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPATIENT_FULL_NAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPATIENT_VAT_NUMBER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPRIVATE_NOTES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPAYMENT_METHOD_NAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEINVOICE_MARK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTATUS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGROSS_TOTAL_SUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditAutoHeight = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbLatest7Days = New System.Windows.Forms.RadioButton()
        Me.rbPeriod = New System.Windows.Forms.RadioButton()
        Me.dtFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblEws = New DevExpress.XtraEditors.LabelControl()
        Me.dtUntil = New DevExpress.XtraEditors.DateEdit()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottomAddEditDelete.SuspendLayout()
        CType(Me.GridCtlList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditAutoHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.dtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtUntil.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtUntil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBottomAddEditDelete
        '
        resources.ApplyResources(Me.PanelBottomAddEditDelete, "PanelBottomAddEditDelete")
        Me.PanelBottomAddEditDelete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBottomAddEditDelete.Controls.Add(Me.btnShow)
        Me.PanelBottomAddEditDelete.Name = "PanelBottomAddEditDelete"
        '
        'btnShow
        '
        resources.ApplyResources(Me.btnShow, "btnShow")
        Me.btnShow.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnShow.LookAndFeel.UseWindowsXPTheme = True
        Me.btnShow.Name = "btnShow"
        '
        'btnNewInvoice
        '
        resources.ApplyResources(Me.btnNewInvoice, "btnNewInvoice")
        Me.btnNewInvoice.Appearance.Font = CType(resources.GetObject("btnNewInvoice.Appearance.Font"), System.Drawing.Font)
        Me.btnNewInvoice.Appearance.GradientMode = CType(resources.GetObject("btnNewInvoice.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.btnNewInvoice.Appearance.Image = CType(resources.GetObject("btnNewInvoice.Appearance.Image"), System.Drawing.Image)
        Me.btnNewInvoice.Appearance.Options.UseFont = True
        Me.btnNewInvoice.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnNewInvoice.LookAndFeel.UseWindowsXPTheme = True
        Me.btnNewInvoice.Name = "btnNewInvoice"
        '
        'GridCtlList
        '
        resources.ApplyResources(Me.GridCtlList, "GridCtlList")
        Me.GridCtlList.DataSource = Me.DsInvoices
        '
        'GridCtlList.EmbeddedNavigator
        '
        Me.GridCtlList.EmbeddedNavigator.AccessibleDescription = resources.GetString("GridCtlList.EmbeddedNavigator.AccessibleDescription")
        Me.GridCtlList.EmbeddedNavigator.AccessibleName = resources.GetString("GridCtlList.EmbeddedNavigator.AccessibleName")
        Me.GridCtlList.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridCtlList.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridCtlList.EmbeddedNavigator.BackgroundImage = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.BackgroundImage"), System.Drawing.Image)
        Me.GridCtlList.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridCtlList.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridCtlList.EmbeddedNavigator.MaximumSize = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.MaximumSize"), System.Drawing.Size)
        Me.GridCtlList.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridCtlList.EmbeddedNavigator.ToolTip = resources.GetString("GridCtlList.EmbeddedNavigator.ToolTip")
        Me.GridCtlList.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridCtlList.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.GridCtlList.EmbeddedNavigator.ToolTipTitle = resources.GetString("GridCtlList.EmbeddedNavigator.ToolTipTitle")
        Me.GridCtlList.MainView = Me.GridViewList
        Me.GridCtlList.Name = "GridCtlList"
        Me.GridCtlList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditAutoHeight})
        Me.GridCtlList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewList})
        '
        'DsInvoices
        '
        Me.DsInvoices.DataSetName = "dsInvoices"
        Me.DsInvoices.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewList
        '
        Me.GridViewList.Appearance.FocusedRow.BackColor = CType(resources.GetObject("GridViewList.Appearance.FocusedRow.BackColor"), System.Drawing.Color)
        Me.GridViewList.Appearance.FocusedRow.BorderColor = CType(resources.GetObject("GridViewList.Appearance.FocusedRow.BorderColor"), System.Drawing.Color)
        Me.GridViewList.Appearance.FocusedRow.GradientMode = CType(resources.GetObject("GridViewList.Appearance.FocusedRow.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewList.Appearance.FocusedRow.Image = CType(resources.GetObject("GridViewList.Appearance.FocusedRow.Image"), System.Drawing.Image)
        Me.GridViewList.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewList.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.GridViewList.Appearance.Row.GradientMode = CType(resources.GetObject("GridViewList.Appearance.Row.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewList.Appearance.Row.Image = CType(resources.GetObject("GridViewList.Appearance.Row.Image"), System.Drawing.Image)
        Me.GridViewList.Appearance.Row.Options.UseTextOptions = True
        Me.GridViewList.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridViewList.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewList.AppearancePrint.HeaderPanel.GradientMode = CType(resources.GetObject("GridViewList.AppearancePrint.HeaderPanel.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewList.AppearancePrint.HeaderPanel.Image = CType(resources.GetObject("GridViewList.AppearancePrint.HeaderPanel.Image"), System.Drawing.Image)
        Me.GridViewList.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewList.AppearancePrint.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridViewList.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewList.AppearancePrint.Row.GradientMode = CType(resources.GetObject("GridViewList.AppearancePrint.Row.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewList.AppearancePrint.Row.Image = CType(resources.GetObject("GridViewList.AppearancePrint.Row.Image"), System.Drawing.Image)
        Me.GridViewList.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridViewList.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        resources.ApplyResources(Me.GridViewList, "GridViewList")
        Me.GridViewList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colISSUE_DATE, Me.colSERIES_ABBREVIATION, Me.colSERIAL_NUMBER, Me.colPATIENT_FULL_NAME, Me.colPATIENT_VAT_NUMBER, Me.colPRIVATE_NOTES, Me.colPAYMENT_METHOD_NAME, Me.colEINVOICE_MARK, Me.colSTATUS, Me.colGROSS_TOTAL_SUM})
        Me.GridViewList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewList.GridControl = Me.GridCtlList
        Me.GridViewList.Name = "GridViewList"
        Me.GridViewList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewList.OptionsBehavior.Editable = False
        Me.GridViewList.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewList.OptionsFind.AlwaysVisible = True
        Me.GridViewList.OptionsFind.FindDelay = 100
        Me.GridViewList.OptionsFind.ShowCloseButton = False
        Me.GridViewList.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridViewList.OptionsLayout.LayoutVersion = "13.5"
        Me.GridViewList.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridViewList.OptionsPrint.PrintFilterInfo = True
        Me.GridViewList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewList.OptionsView.RowAutoHeight = True
        Me.GridViewList.OptionsView.ShowFooter = True
        '
        'colID
        '
        resources.ApplyResources(Me.colID, "colID")
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colISSUE_DATE
        '
        Me.colISSUE_DATE.AppearanceCell.GradientMode = CType(resources.GetObject("colISSUE_DATE.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colISSUE_DATE.AppearanceCell.Image = CType(resources.GetObject("colISSUE_DATE.AppearanceCell.Image"), System.Drawing.Image)
        Me.colISSUE_DATE.AppearanceCell.Options.UseTextOptions = True
        Me.colISSUE_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colISSUE_DATE.AppearanceHeader.GradientMode = CType(resources.GetObject("colISSUE_DATE.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colISSUE_DATE.AppearanceHeader.Image = CType(resources.GetObject("colISSUE_DATE.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colISSUE_DATE.AppearanceHeader.Options.UseTextOptions = True
        Me.colISSUE_DATE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.colISSUE_DATE, "colISSUE_DATE")
        Me.colISSUE_DATE.FieldName = "ISSUE_DATE"
        Me.colISSUE_DATE.MaxWidth = 100
        Me.colISSUE_DATE.MinWidth = 100
        Me.colISSUE_DATE.Name = "colISSUE_DATE"
        '
        'colSERIES_ABBREVIATION
        '
        Me.colSERIES_ABBREVIATION.AppearanceCell.GradientMode = CType(resources.GetObject("colSERIES_ABBREVIATION.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colSERIES_ABBREVIATION.AppearanceCell.Image = CType(resources.GetObject("colSERIES_ABBREVIATION.AppearanceCell.Image"), System.Drawing.Image)
        Me.colSERIES_ABBREVIATION.AppearanceCell.Options.UseTextOptions = True
        Me.colSERIES_ABBREVIATION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSERIES_ABBREVIATION.AppearanceHeader.GradientMode = CType(resources.GetObject("colSERIES_ABBREVIATION.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colSERIES_ABBREVIATION.AppearanceHeader.Image = CType(resources.GetObject("colSERIES_ABBREVIATION.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colSERIES_ABBREVIATION.AppearanceHeader.Options.UseTextOptions = True
        Me.colSERIES_ABBREVIATION.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.colSERIES_ABBREVIATION, "colSERIES_ABBREVIATION")
        Me.colSERIES_ABBREVIATION.FieldName = "SERIES_ABBREVIATION"
        Me.colSERIES_ABBREVIATION.MaxWidth = 100
        Me.colSERIES_ABBREVIATION.MinWidth = 100
        Me.colSERIES_ABBREVIATION.Name = "colSERIES_ABBREVIATION"
        '
        'colSERIAL_NUMBER
        '
        Me.colSERIAL_NUMBER.AppearanceCell.GradientMode = CType(resources.GetObject("colSERIAL_NUMBER.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colSERIAL_NUMBER.AppearanceCell.Image = CType(resources.GetObject("colSERIAL_NUMBER.AppearanceCell.Image"), System.Drawing.Image)
        Me.colSERIAL_NUMBER.AppearanceCell.Options.UseTextOptions = True
        Me.colSERIAL_NUMBER.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSERIAL_NUMBER.AppearanceHeader.GradientMode = CType(resources.GetObject("colSERIAL_NUMBER.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colSERIAL_NUMBER.AppearanceHeader.Image = CType(resources.GetObject("colSERIAL_NUMBER.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colSERIAL_NUMBER.AppearanceHeader.Options.UseTextOptions = True
        Me.colSERIAL_NUMBER.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.colSERIAL_NUMBER, "colSERIAL_NUMBER")
        Me.colSERIAL_NUMBER.FieldName = "SERIAL_NUMBER"
        Me.colSERIAL_NUMBER.MaxWidth = 90
        Me.colSERIAL_NUMBER.MinWidth = 90
        Me.colSERIAL_NUMBER.Name = "colSERIAL_NUMBER"
        '
        'colPATIENT_FULL_NAME
        '
        resources.ApplyResources(Me.colPATIENT_FULL_NAME, "colPATIENT_FULL_NAME")
        Me.colPATIENT_FULL_NAME.FieldName = "PATIENT_FULL_NAME"
        Me.colPATIENT_FULL_NAME.MaxWidth = 300
        Me.colPATIENT_FULL_NAME.MinWidth = 150
        Me.colPATIENT_FULL_NAME.Name = "colPATIENT_FULL_NAME"
        '
        'colPATIENT_VAT_NUMBER
        '
        Me.colPATIENT_VAT_NUMBER.AppearanceCell.GradientMode = CType(resources.GetObject("colPATIENT_VAT_NUMBER.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colPATIENT_VAT_NUMBER.AppearanceCell.Image = CType(resources.GetObject("colPATIENT_VAT_NUMBER.AppearanceCell.Image"), System.Drawing.Image)
        Me.colPATIENT_VAT_NUMBER.AppearanceCell.Options.UseTextOptions = True
        Me.colPATIENT_VAT_NUMBER.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPATIENT_VAT_NUMBER.AppearanceHeader.GradientMode = CType(resources.GetObject("colPATIENT_VAT_NUMBER.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colPATIENT_VAT_NUMBER.AppearanceHeader.Image = CType(resources.GetObject("colPATIENT_VAT_NUMBER.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colPATIENT_VAT_NUMBER.AppearanceHeader.Options.UseTextOptions = True
        Me.colPATIENT_VAT_NUMBER.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.colPATIENT_VAT_NUMBER, "colPATIENT_VAT_NUMBER")
        Me.colPATIENT_VAT_NUMBER.FieldName = "PATIENT_VAT_NUMBER"
        Me.colPATIENT_VAT_NUMBER.MaxWidth = 110
        Me.colPATIENT_VAT_NUMBER.MinWidth = 110
        Me.colPATIENT_VAT_NUMBER.Name = "colPATIENT_VAT_NUMBER"
        '
        'colPRIVATE_NOTES
        '
        resources.ApplyResources(Me.colPRIVATE_NOTES, "colPRIVATE_NOTES")
        Me.colPRIVATE_NOTES.FieldName = "PRIVATE_NOTES"
        Me.colPRIVATE_NOTES.Name = "colPRIVATE_NOTES"
        '
        'colPAYMENT_METHOD_NAME
        '
        Me.colPAYMENT_METHOD_NAME.AppearanceCell.GradientMode = CType(resources.GetObject("colPAYMENT_METHOD_NAME.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colPAYMENT_METHOD_NAME.AppearanceCell.Image = CType(resources.GetObject("colPAYMENT_METHOD_NAME.AppearanceCell.Image"), System.Drawing.Image)
        Me.colPAYMENT_METHOD_NAME.AppearanceCell.Options.UseTextOptions = True
        Me.colPAYMENT_METHOD_NAME.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPAYMENT_METHOD_NAME.AppearanceHeader.GradientMode = CType(resources.GetObject("colPAYMENT_METHOD_NAME.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colPAYMENT_METHOD_NAME.AppearanceHeader.Image = CType(resources.GetObject("colPAYMENT_METHOD_NAME.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colPAYMENT_METHOD_NAME.AppearanceHeader.Options.UseTextOptions = True
        Me.colPAYMENT_METHOD_NAME.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.colPAYMENT_METHOD_NAME, "colPAYMENT_METHOD_NAME")
        Me.colPAYMENT_METHOD_NAME.FieldName = "PAYMENT_METHOD_NAME"
        Me.colPAYMENT_METHOD_NAME.MaxWidth = 120
        Me.colPAYMENT_METHOD_NAME.MinWidth = 120
        Me.colPAYMENT_METHOD_NAME.Name = "colPAYMENT_METHOD_NAME"
        '
        'colEINVOICE_MARK
        '
        Me.colEINVOICE_MARK.AppearanceCell.GradientMode = CType(resources.GetObject("colEINVOICE_MARK.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colEINVOICE_MARK.AppearanceCell.Image = CType(resources.GetObject("colEINVOICE_MARK.AppearanceCell.Image"), System.Drawing.Image)
        Me.colEINVOICE_MARK.AppearanceCell.Options.UseTextOptions = True
        Me.colEINVOICE_MARK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colEINVOICE_MARK.AppearanceHeader.GradientMode = CType(resources.GetObject("colEINVOICE_MARK.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colEINVOICE_MARK.AppearanceHeader.Image = CType(resources.GetObject("colEINVOICE_MARK.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colEINVOICE_MARK.AppearanceHeader.Options.UseTextOptions = True
        Me.colEINVOICE_MARK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.colEINVOICE_MARK, "colEINVOICE_MARK")
        Me.colEINVOICE_MARK.FieldName = "EINVOICE_MARK"
        Me.colEINVOICE_MARK.MaxWidth = 130
        Me.colEINVOICE_MARK.MinWidth = 130
        Me.colEINVOICE_MARK.Name = "colEINVOICE_MARK"
        '
        'colSTATUS
        '
        Me.colSTATUS.AppearanceCell.GradientMode = CType(resources.GetObject("colSTATUS.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colSTATUS.AppearanceCell.Image = CType(resources.GetObject("colSTATUS.AppearanceCell.Image"), System.Drawing.Image)
        Me.colSTATUS.AppearanceCell.Options.UseTextOptions = True
        Me.colSTATUS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTATUS.AppearanceHeader.GradientMode = CType(resources.GetObject("colSTATUS.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colSTATUS.AppearanceHeader.Image = CType(resources.GetObject("colSTATUS.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colSTATUS.AppearanceHeader.Options.UseTextOptions = True
        Me.colSTATUS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.colSTATUS, "colSTATUS")
        Me.colSTATUS.FieldName = "STATUS"
        Me.colSTATUS.MaxWidth = 150
        Me.colSTATUS.MinWidth = 150
        Me.colSTATUS.Name = "colSTATUS"
        '
        'colGROSS_TOTAL_SUM
        '
        Me.colGROSS_TOTAL_SUM.AppearanceCell.GradientMode = CType(resources.GetObject("colGROSS_TOTAL_SUM.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colGROSS_TOTAL_SUM.AppearanceCell.Image = CType(resources.GetObject("colGROSS_TOTAL_SUM.AppearanceCell.Image"), System.Drawing.Image)
        Me.colGROSS_TOTAL_SUM.AppearanceCell.Options.UseTextOptions = True
        Me.colGROSS_TOTAL_SUM.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colGROSS_TOTAL_SUM.AppearanceHeader.GradientMode = CType(resources.GetObject("colGROSS_TOTAL_SUM.AppearanceHeader.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colGROSS_TOTAL_SUM.AppearanceHeader.Image = CType(resources.GetObject("colGROSS_TOTAL_SUM.AppearanceHeader.Image"), System.Drawing.Image)
        Me.colGROSS_TOTAL_SUM.AppearanceHeader.Options.UseTextOptions = True
        Me.colGROSS_TOTAL_SUM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        resources.ApplyResources(Me.colGROSS_TOTAL_SUM, "colGROSS_TOTAL_SUM")
        Me.colGROSS_TOTAL_SUM.DisplayFormat.FormatString = "{0:C}"
        Me.colGROSS_TOTAL_SUM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colGROSS_TOTAL_SUM.FieldName = "GROSS_TOTAL_SUM"
        Me.colGROSS_TOTAL_SUM.MaxWidth = 110
        Me.colGROSS_TOTAL_SUM.MinWidth = 110
        Me.colGROSS_TOTAL_SUM.Name = "colGROSS_TOTAL_SUM"
        Me.colGROSS_TOTAL_SUM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(CType(resources.GetObject("colGROSS_TOTAL_SUM.Summary"), DevExpress.Data.SummaryItemType), resources.GetString("colGROSS_TOTAL_SUM.Summary1"), resources.GetString("colGROSS_TOTAL_SUM.Summary2"))})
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
        'PanelControl2
        '
        resources.ApplyResources(Me.PanelControl2, "PanelControl2")
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnNewInvoice)
        Me.PanelControl2.Name = "PanelControl2"
        '
        'FlowLayoutPanel1
        '
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Controls.Add(Me.rbLatest7Days)
        Me.FlowLayoutPanel1.Controls.Add(Me.rbPeriod)
        Me.FlowLayoutPanel1.Controls.Add(Me.dtFrom)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblEws)
        Me.FlowLayoutPanel1.Controls.Add(Me.dtUntil)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'rbLatest7Days
        '
        resources.ApplyResources(Me.rbLatest7Days, "rbLatest7Days")
        Me.rbLatest7Days.Checked = True
        Me.rbLatest7Days.Name = "rbLatest7Days"
        Me.rbLatest7Days.TabStop = True
        Me.rbLatest7Days.UseVisualStyleBackColor = True
        '
        'rbPeriod
        '
        resources.ApplyResources(Me.rbPeriod, "rbPeriod")
        Me.rbPeriod.Name = "rbPeriod"
        Me.rbPeriod.UseVisualStyleBackColor = True
        '
        'dtFrom
        '
        resources.ApplyResources(Me.dtFrom, "dtFrom")
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Properties.AccessibleDescription = resources.GetString("dtFrom.Properties.AccessibleDescription")
        Me.dtFrom.Properties.AccessibleName = resources.GetString("dtFrom.Properties.AccessibleName")
        Me.dtFrom.Properties.AutoHeight = CType(resources.GetObject("dtFrom.Properties.AutoHeight"), Boolean)
        Me.dtFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtFrom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFrom.Properties.Mask.AutoComplete = CType(resources.GetObject("dtFrom.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtFrom.Properties.Mask.BeepOnError = CType(resources.GetObject("dtFrom.Properties.Mask.BeepOnError"), Boolean)
        Me.dtFrom.Properties.Mask.EditMask = resources.GetString("dtFrom.Properties.Mask.EditMask")
        Me.dtFrom.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtFrom.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtFrom.Properties.Mask.MaskType = CType(resources.GetObject("dtFrom.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtFrom.Properties.Mask.PlaceHolder = CType(resources.GetObject("dtFrom.Properties.Mask.PlaceHolder"), Char)
        Me.dtFrom.Properties.Mask.SaveLiteral = CType(resources.GetObject("dtFrom.Properties.Mask.SaveLiteral"), Boolean)
        Me.dtFrom.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtFrom.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtFrom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtFrom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtFrom.Properties.NullValuePrompt = resources.GetString("dtFrom.Properties.NullValuePrompt")
        Me.dtFrom.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtFrom.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.dtFrom.Properties.VistaTimeProperties.AccessibleDescription = resources.GetString("dtFrom.Properties.VistaTimeProperties.AccessibleDescription")
        Me.dtFrom.Properties.VistaTimeProperties.AccessibleName = resources.GetString("dtFrom.Properties.VistaTimeProperties.AccessibleName")
        Me.dtFrom.Properties.VistaTimeProperties.AutoHeight = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.AutoHeight"), Boolean)
        Me.dtFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFrom.Properties.VistaTimeProperties.Mask.AutoComplete = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtFrom.Properties.VistaTimeProperties.Mask.BeepOnError = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.BeepOnError"), Boolean)
        Me.dtFrom.Properties.VistaTimeProperties.Mask.EditMask = resources.GetString("dtFrom.Properties.VistaTimeProperties.Mask.EditMask")
        Me.dtFrom.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtFrom.Properties.VistaTimeProperties.Mask.MaskType = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtFrom.Properties.VistaTimeProperties.Mask.PlaceHolder = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.PlaceHolder"), Char)
        Me.dtFrom.Properties.VistaTimeProperties.Mask.SaveLiteral = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.SaveLiteral"), Boolean)
        Me.dtFrom.Properties.VistaTimeProperties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtFrom.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtFrom.Properties.VistaTimeProperties.NullValuePrompt = resources.GetString("dtFrom.Properties.VistaTimeProperties.NullValuePrompt")
        Me.dtFrom.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtFrom.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue"), Boolean)
        '
        'lblEws
        '
        resources.ApplyResources(Me.lblEws, "lblEws")
        Me.lblEws.Name = "lblEws"
        '
        'dtUntil
        '
        resources.ApplyResources(Me.dtUntil, "dtUntil")
        Me.dtUntil.Name = "dtUntil"
        Me.dtUntil.Properties.AccessibleDescription = resources.GetString("dtUntil.Properties.AccessibleDescription")
        Me.dtUntil.Properties.AccessibleName = resources.GetString("dtUntil.Properties.AccessibleName")
        Me.dtUntil.Properties.AutoHeight = CType(resources.GetObject("dtUntil.Properties.AutoHeight"), Boolean)
        Me.dtUntil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtUntil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtUntil.Properties.Mask.AutoComplete = CType(resources.GetObject("dtUntil.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtUntil.Properties.Mask.BeepOnError = CType(resources.GetObject("dtUntil.Properties.Mask.BeepOnError"), Boolean)
        Me.dtUntil.Properties.Mask.EditMask = resources.GetString("dtUntil.Properties.Mask.EditMask")
        Me.dtUntil.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtUntil.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtUntil.Properties.Mask.MaskType = CType(resources.GetObject("dtUntil.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtUntil.Properties.Mask.PlaceHolder = CType(resources.GetObject("dtUntil.Properties.Mask.PlaceHolder"), Char)
        Me.dtUntil.Properties.Mask.SaveLiteral = CType(resources.GetObject("dtUntil.Properties.Mask.SaveLiteral"), Boolean)
        Me.dtUntil.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtUntil.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtUntil.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtUntil.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtUntil.Properties.NullValuePrompt = resources.GetString("dtUntil.Properties.NullValuePrompt")
        Me.dtUntil.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtUntil.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.dtUntil.Properties.VistaTimeProperties.AccessibleDescription = resources.GetString("dtUntil.Properties.VistaTimeProperties.AccessibleDescription")
        Me.dtUntil.Properties.VistaTimeProperties.AccessibleName = resources.GetString("dtUntil.Properties.VistaTimeProperties.AccessibleName")
        Me.dtUntil.Properties.VistaTimeProperties.AutoHeight = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.AutoHeight"), Boolean)
        Me.dtUntil.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtUntil.Properties.VistaTimeProperties.Mask.AutoComplete = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.dtUntil.Properties.VistaTimeProperties.Mask.BeepOnError = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.BeepOnError"), Boolean)
        Me.dtUntil.Properties.VistaTimeProperties.Mask.EditMask = resources.GetString("dtUntil.Properties.VistaTimeProperties.Mask.EditMask")
        Me.dtUntil.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.IgnoreMaskBlank"), Boolean)
        Me.dtUntil.Properties.VistaTimeProperties.Mask.MaskType = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.dtUntil.Properties.VistaTimeProperties.Mask.PlaceHolder = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.PlaceHolder"), Char)
        Me.dtUntil.Properties.VistaTimeProperties.Mask.SaveLiteral = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.SaveLiteral"), Boolean)
        Me.dtUntil.Properties.VistaTimeProperties.Mask.ShowPlaceHolders = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.ShowPlaceHolders"), Boolean)
        Me.dtUntil.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.dtUntil.Properties.VistaTimeProperties.NullValuePrompt = resources.GetString("dtUntil.Properties.VistaTimeProperties.NullValuePrompt")
        Me.dtUntil.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("dtUntil.Properties.VistaTimeProperties.NullValuePromptShowForEmptyValue"), Boolean)
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Watermark.Text = resources.GetString("PrintingSystem1.Watermark.Text")
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GridCtlList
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
        'ctlListInvoices
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.GridCtlList)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.PanelBottomAddEditDelete)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "ctlListInvoices"
        CType(Me.PanelBottomAddEditDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottomAddEditDelete.ResumeLayout(False)
        CType(Me.GridCtlList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditAutoHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.dtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtUntil.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtUntil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBottomAddEditDelete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridCtlList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemMemoEditAutoHeight As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents btnNewInvoice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DsInvoices As MainWrk.dsInvoices
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbLatest7Days As System.Windows.Forms.RadioButton
    Friend WithEvents rbPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents dtFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEws As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtUntil As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colISSUE_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSERIES_ABBREVIATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSERIAL_NUMBER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPATIENT_FULL_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPATIENT_VAT_NUMBER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPRIVATE_NOTES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPAYMENT_METHOD_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEINVOICE_MARK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTATUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGROSS_TOTAL_SUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton

End Class
