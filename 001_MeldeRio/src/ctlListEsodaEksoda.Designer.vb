<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlListEsodaEksoda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlListEsodaEksoda))
        Me.lblDeleteted = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSaved = New DevExpress.XtraEditors.LabelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        Me.GridCtlList = New DevExpress.XtraGrid.GridControl()
        Me.FirebirdTableAdapterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ListDataset = New MainWrk.dsEsodaEksoda()
        Me.GridViewList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTRANSACTION_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colCATEGORY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colESODA_AMOUNT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemEsodo = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colEKSODA_AMOUNT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemEksodo = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colNOTES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditAutoHeightNotes = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colHOSTID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHOST_TYPE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.tmrSaved = New System.Windows.Forms.Timer(Me.components)
        Me.Firebird_TableAdapter = New MainWrk.dsEsodaEksodaTableAdapters.ESODA_EKSODA_Firebird_TableAdapter()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.GridCtlList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirebirdTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemEsodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemEksodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditAutoHeightNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDeleteted
        '
        Me.lblDeleteted.Appearance.BackColor = CType(resources.GetObject("lblDeleteted.Appearance.BackColor"), System.Drawing.Color)
        Me.lblDeleteted.Appearance.Font = CType(resources.GetObject("lblDeleteted.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblDeleteted, "lblDeleteted")
        Me.lblDeleteted.Name = "lblDeleteted"
        '
        'btnRefresh
        '
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Image = My.Resources.Resources.Refresh_16x16
        Me.btnRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRefresh.Name = "btnRefresh"
        '
        'lblSaved
        '
        Me.lblSaved.Appearance.BackColor = CType(resources.GetObject("lblSaved.Appearance.BackColor"), System.Drawing.Color)
        Me.lblSaved.Appearance.Font = CType(resources.GetObject("lblSaved.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblSaved, "lblSaved")
        Me.lblSaved.Name = "lblSaved"
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Image = My.Resources.Resources.Excel_2007_16x16
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExport.Name = "btnExport"
        '
        'PanelTop
        '
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Appearance.BackColor = CType(resources.GetObject("PanelTop.Appearance.BackColor"), System.Drawing.Color)
        Me.PanelTop.Appearance.BackColor2 = CType(resources.GetObject("PanelTop.Appearance.BackColor2"), System.Drawing.Color)
        Me.PanelTop.Appearance.Options.UseBackColor = True
        Me.PanelTop.Appearance.Options.UseForeColor = True
        Me.PanelTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelTop.Controls.Add(Me.btnRefresh)
        Me.PanelTop.Controls.Add(Me.btnExport)
        Me.PanelTop.Controls.Add(Me.btnPrint)
        Me.PanelTop.Name = "PanelTop"
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Image = My.Resources.Resources.printer_16x16
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPrint.Name = "btnPrint"
        '
        'lblLoadingData
        '
        Me.lblLoadingData.Appearance.BackColor = CType(resources.GetObject("lblLoadingData.Appearance.BackColor"), System.Drawing.Color)
        resources.ApplyResources(Me.lblLoadingData, "lblLoadingData")
        Me.lblLoadingData.Name = "lblLoadingData"
        '
        'GridCtlList
        '
        Me.GridCtlList.DataSource = Me.FirebirdTableAdapterBindingSource
        resources.ApplyResources(Me.GridCtlList, "GridCtlList")
        Me.GridCtlList.MainView = Me.GridViewList
        Me.GridCtlList.Name = "GridCtlList"
        Me.GridCtlList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemEsodo, Me.RepositoryItemEksodo, Me.RepositoryItemMemoEditAutoHeightNotes})
        Me.GridCtlList.UseEmbeddedNavigator = True
        Me.GridCtlList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewList})
        '
        'FirebirdTableAdapterBindingSource
        '
        Me.FirebirdTableAdapterBindingSource.DataMember = "ESODA_EKSODA"
        Me.FirebirdTableAdapterBindingSource.DataSource = Me.ListDataset
        '
        'ListDataset
        '
        Me.ListDataset.DataSetName = "dsEsodaEksoda"
        Me.ListDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewList
        '
        Me.GridViewList.Appearance.TopNewRow.BackColor = CType(resources.GetObject("GridViewList.Appearance.TopNewRow.BackColor"), System.Drawing.Color)
        Me.GridViewList.Appearance.TopNewRow.BackColor2 = CType(resources.GetObject("GridViewList.Appearance.TopNewRow.BackColor2"), System.Drawing.Color)
        Me.GridViewList.Appearance.TopNewRow.Font = CType(resources.GetObject("GridViewList.Appearance.TopNewRow.Font"), System.Drawing.Font)
        Me.GridViewList.Appearance.TopNewRow.ForeColor = CType(resources.GetObject("GridViewList.Appearance.TopNewRow.ForeColor"), System.Drawing.Color)
        Me.GridViewList.Appearance.TopNewRow.GradientMode = CType(resources.GetObject("GridViewList.Appearance.TopNewRow.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewList.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridViewList.Appearance.TopNewRow.Options.UseFont = True
        Me.GridViewList.Appearance.TopNewRow.Options.UseForeColor = True
        Me.GridViewList.Appearance.TopNewRow.Options.UseTextOptions = True
        Me.GridViewList.Appearance.TopNewRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridViewList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colTRANSACTION_DATE, Me.colCATEGORY, Me.colESODA_AMOUNT, Me.colEKSODA_AMOUNT, Me.colNOTES, Me.colHOSTID, Me.colHOST_TYPE})
        Me.GridViewList.GridControl = Me.GridCtlList
        Me.GridViewList.Name = "GridViewList"
        resources.ApplyResources(Me.GridViewList, "GridViewList")
        Me.GridViewList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewList.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewList.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewList.OptionsCustomization.AllowGroup = False
        Me.GridViewList.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewList.OptionsFind.AlwaysVisible = True
        Me.GridViewList.OptionsFind.FindDelay = 100
        Me.GridViewList.OptionsFind.ShowCloseButton = False
        Me.GridViewList.OptionsLayout.LayoutVersion = "1.0"
        Me.GridViewList.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewList.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewList.OptionsView.RowAutoHeight = True
        Me.GridViewList.OptionsView.ShowGroupPanel = False
        Me.GridViewList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colTRANSACTION_DATE, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colTRANSACTION_DATE
        '
        resources.ApplyResources(Me.colTRANSACTION_DATE, "colTRANSACTION_DATE")
        Me.colTRANSACTION_DATE.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colTRANSACTION_DATE.FieldName = "TRANSACTION_DATE"
        Me.colTRANSACTION_DATE.MaxWidth = 100
        Me.colTRANSACTION_DATE.Name = "colTRANSACTION_DATE"
        '
        'RepositoryItemDateEdit1
        '
        resources.ApplyResources(Me.RepositoryItemDateEdit1, "RepositoryItemDateEdit1")
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemDateEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'RepositoryItemDateEdit1.VistaTimeProperties
        '
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'colCATEGORY
        '
        resources.ApplyResources(Me.colCATEGORY, "colCATEGORY")
        Me.colCATEGORY.FieldName = "CATEGORY"
        Me.colCATEGORY.MaxWidth = 400
        Me.colCATEGORY.Name = "colCATEGORY"
        '
        'colESODA_AMOUNT
        '
        Me.colESODA_AMOUNT.AppearanceHeader.Options.UseTextOptions = True
        Me.colESODA_AMOUNT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        resources.ApplyResources(Me.colESODA_AMOUNT, "colESODA_AMOUNT")
        Me.colESODA_AMOUNT.ColumnEdit = Me.RepositoryItemEsodo
        Me.colESODA_AMOUNT.FieldName = "ESODA_AMOUNT"
        Me.colESODA_AMOUNT.MaxWidth = 120
        Me.colESODA_AMOUNT.Name = "colESODA_AMOUNT"
        '
        'RepositoryItemEsodo
        '
        resources.ApplyResources(Me.RepositoryItemEsodo, "RepositoryItemEsodo")
        Me.RepositoryItemEsodo.DisplayFormat.FormatString = "C"
        Me.RepositoryItemEsodo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemEsodo.EditFormat.FormatString = "C"
        Me.RepositoryItemEsodo.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemEsodo.Mask.MaskType = CType(resources.GetObject("RepositoryItemEsodo.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemEsodo.MaxLength = 29
        Me.RepositoryItemEsodo.Name = "RepositoryItemEsodo"
        '
        'colEKSODA_AMOUNT
        '
        Me.colEKSODA_AMOUNT.AppearanceHeader.Options.UseTextOptions = True
        Me.colEKSODA_AMOUNT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        resources.ApplyResources(Me.colEKSODA_AMOUNT, "colEKSODA_AMOUNT")
        Me.colEKSODA_AMOUNT.ColumnEdit = Me.RepositoryItemEksodo
        Me.colEKSODA_AMOUNT.FieldName = "EKSODA_AMOUNT"
        Me.colEKSODA_AMOUNT.MaxWidth = 120
        Me.colEKSODA_AMOUNT.Name = "colEKSODA_AMOUNT"
        '
        'RepositoryItemEksodo
        '
        resources.ApplyResources(Me.RepositoryItemEksodo, "RepositoryItemEksodo")
        Me.RepositoryItemEksodo.DisplayFormat.FormatString = "C"
        Me.RepositoryItemEksodo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemEksodo.EditFormat.FormatString = "C"
        Me.RepositoryItemEksodo.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemEksodo.Mask.MaskType = CType(resources.GetObject("RepositoryItemEksodo.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemEksodo.MaxLength = 29
        Me.RepositoryItemEksodo.Name = "RepositoryItemEksodo"
        '
        'colNOTES
        '
        resources.ApplyResources(Me.colNOTES, "colNOTES")
        Me.colNOTES.ColumnEdit = Me.RepositoryItemMemoEditAutoHeightNotes
        Me.colNOTES.FieldName = "NOTES"
        Me.colNOTES.Name = "colNOTES"
        '
        'RepositoryItemMemoEditAutoHeightNotes
        '
        Me.RepositoryItemMemoEditAutoHeightNotes.AcceptsReturn = False
        Me.RepositoryItemMemoEditAutoHeightNotes.Name = "RepositoryItemMemoEditAutoHeightNotes"
        Me.RepositoryItemMemoEditAutoHeightNotes.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'colHOSTID
        '
        Me.colHOSTID.FieldName = "HOSTID"
        Me.colHOSTID.Name = "colHOSTID"
        Me.colHOSTID.OptionsColumn.ShowInCustomizationForm = False
        Me.colHOSTID.OptionsColumn.ShowInExpressionEditor = False
        '
        'colHOST_TYPE
        '
        Me.colHOST_TYPE.FieldName = "HOST_TYPE"
        Me.colHOST_TYPE.Name = "colHOST_TYPE"
        Me.colHOST_TYPE.OptionsColumn.ShowInCustomizationForm = False
        Me.colHOST_TYPE.OptionsColumn.ShowInExpressionEditor = False
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GridCtlList
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'tmrSaved
        '
        Me.tmrSaved.Interval = 3000
        '
        'Firebird_TableAdapter
        '
        Me.Firebird_TableAdapter.ClearBeforeFill = True
        '
        'ctlListEsodaEksoda
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblDeleteted)
        Me.Controls.Add(Me.lblSaved)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.GridCtlList)
        Me.Name = "ctlListEsodaEksoda"
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.GridCtlList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirebirdTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemEsodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemEksodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditAutoHeightNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDeleteted As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSaved As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridCtlList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents tmrSaved As System.Windows.Forms.Timer
    Friend WithEvents FirebirdTableAdapterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Firebird_TableAdapter As MainWrk.dsEsodaEksodaTableAdapters.ESODA_EKSODA_Firebird_TableAdapter
    Friend WithEvents ListDataset As MainWrk.dsEsodaEksoda
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANSACTION_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCATEGORY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colESODA_AMOUNT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEKSODA_AMOUNT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOTES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colHOSTID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHOST_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemEsodo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemEksodo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemMemoEditAutoHeightNotes As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

End Class
