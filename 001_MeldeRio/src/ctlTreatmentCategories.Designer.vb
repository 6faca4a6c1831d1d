<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTreatmentCategories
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlTreatmentCategories))
        Me.GridCtlTreatCat = New DevExpress.XtraGrid.GridControl()
        Me.PatientTreatmentDataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsPatientTreatment1 = New MainWrk.dsPatientTreatment()
        Me.GridViewTreatCat = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDESCRIPTION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblDeleteted = New DevExpress.XtraEditors.LabelControl()
        Me.lblSaved = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        Me.TreatmenT_CATEGORIESTableAdapter1 = New MainWrk.dsPatientTreatmentTableAdapters.TREATMENT_CATEGORIES_FIREBIRD_TableAdapter()
        Me.tmrSaved = New System.Windows.Forms.Timer(Me.components)
        Me.btnDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUp = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridCtlTreatCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PatientTreatmentDataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPatientTreatment1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTreatCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridCtlTreatCat
        '
        Me.GridCtlTreatCat.DataSource = Me.PatientTreatmentDataTableBindingSource
        resources.ApplyResources(Me.GridCtlTreatCat, "GridCtlTreatCat")
        Me.GridCtlTreatCat.EmbeddedNavigator.TextStringFormat = resources.GetString("GridCtlTreatCat.EmbeddedNavigator.TextStringFormat")
        Me.GridCtlTreatCat.MainView = Me.GridViewTreatCat
        Me.GridCtlTreatCat.Name = "GridCtlTreatCat"
        Me.GridCtlTreatCat.UseEmbeddedNavigator = True
        Me.GridCtlTreatCat.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTreatCat})
        '
        'PatientTreatmentDataTableBindingSource
        '
        Me.PatientTreatmentDataTableBindingSource.DataMember = "TREATMENT_CATEGORIES"
        Me.PatientTreatmentDataTableBindingSource.DataSource = Me.DsPatientTreatment1
        '
        'DsPatientTreatment1
        '
        Me.DsPatientTreatment1.DataSetName = "dsPatientTreatment"
        Me.DsPatientTreatment1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewTreatCat
        '
        Me.GridViewTreatCat.Appearance.TopNewRow.BackColor = CType(resources.GetObject("GridViewTreatCat.Appearance.TopNewRow.BackColor"), System.Drawing.Color)
        Me.GridViewTreatCat.Appearance.TopNewRow.BackColor2 = CType(resources.GetObject("GridViewTreatCat.Appearance.TopNewRow.BackColor2"), System.Drawing.Color)
        Me.GridViewTreatCat.Appearance.TopNewRow.Font = CType(resources.GetObject("GridViewTreatCat.Appearance.TopNewRow.Font"), System.Drawing.Font)
        Me.GridViewTreatCat.Appearance.TopNewRow.ForeColor = CType(resources.GetObject("GridViewTreatCat.Appearance.TopNewRow.ForeColor"), System.Drawing.Color)
        Me.GridViewTreatCat.Appearance.TopNewRow.GradientMode = CType(resources.GetObject("GridViewTreatCat.Appearance.TopNewRow.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GridViewTreatCat.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridViewTreatCat.Appearance.TopNewRow.Options.UseFont = True
        Me.GridViewTreatCat.Appearance.TopNewRow.Options.UseForeColor = True
        Me.GridViewTreatCat.Appearance.TopNewRow.Options.UseTextOptions = True
        Me.GridViewTreatCat.Appearance.TopNewRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridViewTreatCat.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDESCRIPTION, Me.colID})
        Me.GridViewTreatCat.GridControl = Me.GridCtlTreatCat
        Me.GridViewTreatCat.Name = "GridViewTreatCat"
        resources.ApplyResources(Me.GridViewTreatCat, "GridViewTreatCat")
        Me.GridViewTreatCat.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewTreatCat.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewTreatCat.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewTreatCat.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewTreatCat.OptionsCustomization.AllowFilter = False
        Me.GridViewTreatCat.OptionsCustomization.AllowGroup = False
        Me.GridViewTreatCat.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewTreatCat.OptionsCustomization.AllowSort = False
        Me.GridViewTreatCat.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewTreatCat.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewTreatCat.OptionsView.ShowGroupPanel = False
        '
        'colDESCRIPTION
        '
        resources.ApplyResources(Me.colDESCRIPTION, "colDESCRIPTION")
        Me.colDESCRIPTION.FieldName = "DESCRIPTION"
        Me.colDESCRIPTION.Name = "colDESCRIPTION"
        Me.colDESCRIPTION.OptionsColumn.AllowShowHide = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        '
        'lblDeleteted
        '
        Me.lblDeleteted.Appearance.BackColor = CType(resources.GetObject("lblDeleteted.Appearance.BackColor"), System.Drawing.Color)
        Me.lblDeleteted.Appearance.Font = CType(resources.GetObject("lblDeleteted.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblDeleteted, "lblDeleteted")
        Me.lblDeleteted.Name = "lblDeleteted"
        '
        'lblSaved
        '
        Me.lblSaved.Appearance.BackColor = CType(resources.GetObject("lblSaved.Appearance.BackColor"), System.Drawing.Color)
        Me.lblSaved.Appearance.Font = CType(resources.GetObject("lblSaved.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblSaved, "lblSaved")
        Me.lblSaved.Name = "lblSaved"
        '
        'lblLoadingData
        '
        Me.lblLoadingData.Appearance.BackColor = CType(resources.GetObject("lblLoadingData.Appearance.BackColor"), System.Drawing.Color)
        resources.ApplyResources(Me.lblLoadingData, "lblLoadingData")
        Me.lblLoadingData.Name = "lblLoadingData"
        '
        'TreatmenT_CATEGORIESTableAdapter1
        '
        Me.TreatmenT_CATEGORIESTableAdapter1.ClearBeforeFill = True
        '
        'tmrSaved
        '
        Me.tmrSaved.Interval = 3000
        '
        'btnDown
        '
        resources.ApplyResources(Me.btnDown, "btnDown")
        Me.btnDown.Image = My.Resources.Resources.devx_nbCollapse
        Me.btnDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDown.Name = "btnDown"
        '
        'btnUp
        '
        resources.ApplyResources(Me.btnUp, "btnUp")
        Me.btnUp.Image = My.Resources.Resources.devx_nbExpand
        Me.btnUp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnUp.Name = "btnUp"
        '
        'ctlTreatmentCategories
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.lblDeleteted)
        Me.Controls.Add(Me.lblSaved)
        Me.Controls.Add(Me.lblLoadingData)
        Me.Controls.Add(Me.GridCtlTreatCat)
        Me.Name = "ctlTreatmentCategories"
        CType(Me.GridCtlTreatCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PatientTreatmentDataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPatientTreatment1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTreatCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridCtlTreatCat As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTreatCat As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDeleteted As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSaved As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PatientTreatmentDataTableBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsPatientTreatment1 As MainWrk.dsPatientTreatment
    Friend WithEvents colDESCRIPTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tmrSaved As System.Windows.Forms.Timer
    Friend WithEvents TreatmenT_CATEGORIESTableAdapter1 As MainWrk.dsPatientTreatmentTableAdapters.TREATMENT_CATEGORIES_FIREBIRD_TableAdapter
    Friend WithEvents btnDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn

End Class
