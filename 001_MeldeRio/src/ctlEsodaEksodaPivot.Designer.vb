<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlEsodaEksodaPivot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlEsodaEksodaPivot))
        Me.Grid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.ESODAEKSODATOTALSFirebirdTableAdapterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ListDataset = New MainWrk.dsEsodaEksoda()
        Me.fieldTRANSACTIONDATE1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldESODAAMOUNT1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldEKSODAAMOUNT1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldKERDOS_AMOUNT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        Me.Firebird_TableAdapter = New MainWrk.dsEsodaEksodaTableAdapters.ESODA_EKSODA_TOTALS_Firebird_TableAdapter()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ESODAEKSODATOTALSFirebirdTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grid
        '
        resources.ApplyResources(Me.Grid, "Grid")
        Me.Grid.Appearance.FieldValueTotal.GradientMode = CType(resources.GetObject("Grid.Appearance.FieldValueTotal.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.Grid.Appearance.FieldValueTotal.Image = CType(resources.GetObject("Grid.Appearance.FieldValueTotal.Image"), System.Drawing.Image)
        Me.Grid.Appearance.FieldValueTotal.Options.UseTextOptions = True
        Me.Grid.Appearance.FieldValueTotal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Grid.DataSource = Me.ESODAEKSODATOTALSFirebirdTableAdapterBindingSource
        Me.Grid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldTRANSACTIONDATE1, Me.fieldESODAAMOUNT1, Me.fieldEKSODAAMOUNT1, Me.PivotGridField1, Me.PivotGridField2, Me.fieldKERDOS_AMOUNT})
        Me.Grid.Name = "Grid"
        Me.Grid.OptionsCustomization.AllowCustomizationForm = False
        Me.Grid.OptionsCustomization.AllowDrag = False
        Me.Grid.OptionsCustomization.AllowEdit = False
        Me.Grid.OptionsCustomization.AllowExpand = False
        Me.Grid.OptionsCustomization.AllowExpandOnDoubleClick = False
        Me.Grid.OptionsView.GroupFieldsInCustomizationWindow = False
        Me.Grid.OptionsView.ShowColumnHeaders = False
        Me.Grid.OptionsView.ShowDataHeaders = False
        Me.Grid.OptionsView.ShowFilterHeaders = False
        '
        'ESODAEKSODATOTALSFirebirdTableAdapterBindingSource
        '
        Me.ESODAEKSODATOTALSFirebirdTableAdapterBindingSource.DataMember = "ESODA_EKSODA_TOTALS"
        Me.ESODAEKSODATOTALSFirebirdTableAdapterBindingSource.DataSource = Me.ListDataset
        '
        'ListDataset
        '
        Me.ListDataset.DataSetName = "dsEsodaEksoda"
        Me.ListDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'fieldTRANSACTIONDATE1
        '
        Me.fieldTRANSACTIONDATE1.Appearance.Value.GradientMode = CType(resources.GetObject("fieldTRANSACTIONDATE1.Appearance.Value.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.fieldTRANSACTIONDATE1.Appearance.Value.Image = CType(resources.GetObject("fieldTRANSACTIONDATE1.Appearance.Value.Image"), System.Drawing.Image)
        Me.fieldTRANSACTIONDATE1.Appearance.Value.Options.UseTextOptions = True
        Me.fieldTRANSACTIONDATE1.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.fieldTRANSACTIONDATE1.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldTRANSACTIONDATE1.AreaIndex = 1
        resources.ApplyResources(Me.fieldTRANSACTIONDATE1, "fieldTRANSACTIONDATE1")
        Me.fieldTRANSACTIONDATE1.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
        Me.fieldTRANSACTIONDATE1.Name = "fieldTRANSACTIONDATE1"
        Me.fieldTRANSACTIONDATE1.UnboundFieldName = "fieldTRANSACTIONDATE1"
        '
        'fieldESODAAMOUNT1
        '
        Me.fieldESODAAMOUNT1.Appearance.Cell.GradientMode = CType(resources.GetObject("fieldESODAAMOUNT1.Appearance.Cell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.fieldESODAAMOUNT1.Appearance.Cell.Image = CType(resources.GetObject("fieldESODAAMOUNT1.Appearance.Cell.Image"), System.Drawing.Image)
        Me.fieldESODAAMOUNT1.Appearance.Cell.Options.UseTextOptions = True
        Me.fieldESODAAMOUNT1.Appearance.Cell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.fieldESODAAMOUNT1.Appearance.Header.GradientMode = CType(resources.GetObject("fieldESODAAMOUNT1.Appearance.Header.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.fieldESODAAMOUNT1.Appearance.Header.Image = CType(resources.GetObject("fieldESODAAMOUNT1.Appearance.Header.Image"), System.Drawing.Image)
        Me.fieldESODAAMOUNT1.Appearance.Header.Options.UseTextOptions = True
        Me.fieldESODAAMOUNT1.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.fieldESODAAMOUNT1.Appearance.Value.GradientMode = CType(resources.GetObject("fieldESODAAMOUNT1.Appearance.Value.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.fieldESODAAMOUNT1.Appearance.Value.Image = CType(resources.GetObject("fieldESODAAMOUNT1.Appearance.Value.Image"), System.Drawing.Image)
        Me.fieldESODAAMOUNT1.Appearance.Value.Options.UseTextOptions = True
        Me.fieldESODAAMOUNT1.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.fieldESODAAMOUNT1.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldESODAAMOUNT1.AreaIndex = 0
        resources.ApplyResources(Me.fieldESODAAMOUNT1, "fieldESODAAMOUNT1")
        Me.fieldESODAAMOUNT1.CellFormat.FormatString = "C"
        Me.fieldESODAAMOUNT1.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.fieldESODAAMOUNT1.Name = "fieldESODAAMOUNT1"
        '
        'fieldEKSODAAMOUNT1
        '
        Me.fieldEKSODAAMOUNT1.Appearance.Header.GradientMode = CType(resources.GetObject("fieldEKSODAAMOUNT1.Appearance.Header.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.fieldEKSODAAMOUNT1.Appearance.Header.Image = CType(resources.GetObject("fieldEKSODAAMOUNT1.Appearance.Header.Image"), System.Drawing.Image)
        Me.fieldEKSODAAMOUNT1.Appearance.Header.Options.UseTextOptions = True
        Me.fieldEKSODAAMOUNT1.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.fieldEKSODAAMOUNT1.Appearance.Value.GradientMode = CType(resources.GetObject("fieldEKSODAAMOUNT1.Appearance.Value.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.fieldEKSODAAMOUNT1.Appearance.Value.Image = CType(resources.GetObject("fieldEKSODAAMOUNT1.Appearance.Value.Image"), System.Drawing.Image)
        Me.fieldEKSODAAMOUNT1.Appearance.Value.Options.UseTextOptions = True
        Me.fieldEKSODAAMOUNT1.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.fieldEKSODAAMOUNT1.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldEKSODAAMOUNT1.AreaIndex = 1
        resources.ApplyResources(Me.fieldEKSODAAMOUNT1, "fieldEKSODAAMOUNT1")
        Me.fieldEKSODAAMOUNT1.CellFormat.FormatString = "C"
        Me.fieldEKSODAAMOUNT1.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.fieldEKSODAAMOUNT1.Name = "fieldEKSODAAMOUNT1"
        '
        'PivotGridField1
        '
        Me.PivotGridField1.Appearance.Header.GradientMode = CType(resources.GetObject("PivotGridField1.Appearance.Header.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.PivotGridField1.Appearance.Header.Image = CType(resources.GetObject("PivotGridField1.Appearance.Header.Image"), System.Drawing.Image)
        Me.PivotGridField1.Appearance.Header.Options.UseTextOptions = True
        Me.PivotGridField1.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PivotGridField1.Appearance.Value.GradientMode = CType(resources.GetObject("PivotGridField1.Appearance.Value.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.PivotGridField1.Appearance.Value.Image = CType(resources.GetObject("PivotGridField1.Appearance.Value.Image"), System.Drawing.Image)
        Me.PivotGridField1.Appearance.Value.Options.UseTextOptions = True
        Me.PivotGridField1.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PivotGridField1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField1.AreaIndex = 0
        resources.ApplyResources(Me.PivotGridField1, "PivotGridField1")
        Me.PivotGridField1.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear
        Me.PivotGridField1.Name = "PivotGridField1"
        Me.PivotGridField1.SortOrder = DevExpress.XtraPivotGrid.PivotSortOrder.Descending
        Me.PivotGridField1.UnboundFieldName = "PivotGridField1"
        '
        'PivotGridField2
        '
        Me.PivotGridField2.Appearance.Header.GradientMode = CType(resources.GetObject("PivotGridField2.Appearance.Header.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.PivotGridField2.Appearance.Header.Image = CType(resources.GetObject("PivotGridField2.Appearance.Header.Image"), System.Drawing.Image)
        Me.PivotGridField2.Appearance.Header.Options.UseTextOptions = True
        Me.PivotGridField2.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PivotGridField2.Appearance.Value.GradientMode = CType(resources.GetObject("PivotGridField2.Appearance.Value.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.PivotGridField2.Appearance.Value.Image = CType(resources.GetObject("PivotGridField2.Appearance.Value.Image"), System.Drawing.Image)
        Me.PivotGridField2.Appearance.Value.Options.UseTextOptions = True
        Me.PivotGridField2.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PivotGridField2.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField2.AreaIndex = 0
        resources.ApplyResources(Me.PivotGridField2, "PivotGridField2")
        Me.PivotGridField2.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateQuarter
        Me.PivotGridField2.Name = "PivotGridField2"
        Me.PivotGridField2.TotalValueFormat.FormatString = "{0} quarter totals"
        Me.PivotGridField2.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.PivotGridField2.UnboundFieldName = "PivotGridField2"
        Me.PivotGridField2.ValueFormat.FormatString = "{0}ο τρίμηνο"
        Me.PivotGridField2.ValueFormat.FormatType = DevExpress.Utils.FormatType.Custom
        '
        'fieldKERDOS_AMOUNT
        '
        Me.fieldKERDOS_AMOUNT.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldKERDOS_AMOUNT.AreaIndex = 2
        resources.ApplyResources(Me.fieldKERDOS_AMOUNT, "fieldKERDOS_AMOUNT")
        Me.fieldKERDOS_AMOUNT.CellFormat.FormatString = "C"
        Me.fieldKERDOS_AMOUNT.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.fieldKERDOS_AMOUNT.Name = "fieldKERDOS_AMOUNT"
        Me.fieldKERDOS_AMOUNT.Options.ShowValues = False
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
        'Firebird_TableAdapter
        '
        Me.Firebird_TableAdapter.ClearBeforeFill = True
        '
        'ctlEsodaEksodaPivot
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.Grid)
        Me.Name = "ctlEsodaEksodaPivot"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ESODAEKSODATOTALSFirebirdTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ESODAEKSODATOTALSFirebirdTableAdapterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Firebird_TableAdapter As MainWrk.dsEsodaEksodaTableAdapters.ESODA_EKSODA_TOTALS_Firebird_TableAdapter
    Friend WithEvents ListDataset As MainWrk.dsEsodaEksoda
    Friend WithEvents fieldTRANSACTIONDATE1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldESODAAMOUNT1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldEKSODAAMOUNT1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldKERDOS_AMOUNT As DevExpress.XtraPivotGrid.PivotGridField
End Class
