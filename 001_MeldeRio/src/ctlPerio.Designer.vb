Partial Class ctlPerio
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
        Me.VPerioGrid = New MeldeRio.ctlVGrid()
        Me.PD_ANW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.RECESSION_ANW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.AUTOCAL_ANW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.FURC_ANW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.MOBILITY_ANW_PAR = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.DIAGNWSI_ANW_PAR = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.PROGNWSI_ANW_PAR = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.TEETH_ANW = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.FURC_ANW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.AUTOCAL_ANW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.RECESSION_ANW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.PD_ANW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.PD_KATW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.RECESSION_KATW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.AUTOCAL_KATW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.FURC_KATW_GLWS = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.TEETH_KATW = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.PROGNWSI_KATW_PAR = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.DIAGNWSI_KATW_PAR = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.MOBILITY_KATW_PAR = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.FURC_KATW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.AUTOCAL_KATW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.RECESSION_KATW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.PD_KATW_PAR = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRow()
        Me.MultiEditorRowProperties2 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties3 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties4 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties5 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties6 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties7 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties8 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties9 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.MultiEditorRowProperties10 = New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties()
        Me.RepMetrisi0 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepMetrisi1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepMetrisi2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepMetrisi0_0Ews4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepMetrisi1_0Ews4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepMetrisi2_0Ews4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepImageComboDiagnwsi = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.cboSeiraKataxwrisis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chEmfanisiPerigrafis = New DevExpress.XtraEditors.CheckEdit()
        Me.btnParalipsiDontiou = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKey10 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutToothDescription = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrFrmPerioExamShowDialog = New System.Windows.Forms.Timer(Me.components)
        CType(Me.VPerioGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepMetrisi0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepMetrisi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepMetrisi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepMetrisi0_0Ews4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepMetrisi1_0Ews4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepMetrisi2_0Ews4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepImageComboDiagnwsi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSeiraKataxwrisis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chEmfanisiPerigrafis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutToothDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VPerioGrid
        '
        Me.VPerioGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VPerioGrid.Location = New System.Drawing.Point(0, 30)
        Me.VPerioGrid.Name = "VPerioGrid"
        Me.VPerioGrid.RecordWidth = 40
        Me.VPerioGrid.RowHeaderWidth = 170
        Me.VPerioGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepMetrisi0, Me.RepMetrisi1, Me.RepMetrisi2, Me.RepMetrisi0_0Ews4, Me.RepMetrisi1_0Ews4, Me.RepMetrisi2_0Ews4, Me.RepImageComboDiagnwsi, Me.RepositoryItemImageComboBox1})
        Me.VPerioGrid.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.PD_ANW_PAR, Me.RECESSION_ANW_PAR, Me.AUTOCAL_ANW_PAR, Me.FURC_ANW_PAR, Me.MOBILITY_ANW_PAR, Me.DIAGNWSI_ANW_PAR, Me.PROGNWSI_ANW_PAR, Me.TEETH_ANW, Me.FURC_ANW_GLWS, Me.AUTOCAL_ANW_GLWS, Me.RECESSION_ANW_GLWS, Me.PD_ANW_GLWS, Me.PD_KATW_GLWS, Me.RECESSION_KATW_GLWS, Me.AUTOCAL_KATW_GLWS, Me.FURC_KATW_GLWS, Me.TEETH_KATW, Me.PROGNWSI_KATW_PAR, Me.DIAGNWSI_KATW_PAR, Me.MOBILITY_KATW_PAR, Me.FURC_KATW_PAR, Me.AUTOCAL_KATW_PAR, Me.RECESSION_KATW_PAR, Me.PD_KATW_PAR})
        Me.VPerioGrid.Size = New System.Drawing.Size(784, 470)
        Me.VPerioGrid.TabIndex = 4
        '
        'PD_ANW_PAR
        '
        Me.PD_ANW_PAR.Name = "PD_ANW_PAR"
        Me.PD_ANW_PAR.PropertiesCollection.AddRange(New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties() {Me.MultiEditorRowProperties2, Me.MultiEditorRowProperties3, Me.MultiEditorRowProperties4})
        '
        'RECESSION_ANW_PAR
        '
        Me.RECESSION_ANW_PAR.Name = "RECESSION_ANW_PAR"
        Me.RECESSION_ANW_PAR.PropertiesCollection.AddRange(New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties() {Me.MultiEditorRowProperties5, Me.MultiEditorRowProperties6, Me.MultiEditorRowProperties7})
        '
        'AUTOCAL_ANW_PAR
        '
        Me.AUTOCAL_ANW_PAR.Name = "AUTOCAL_ANW_PAR"
        Me.AUTOCAL_ANW_PAR.PropertiesCollection.AddRange(New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties() {Me.MultiEditorRowProperties8, Me.MultiEditorRowProperties9, Me.MultiEditorRowProperties10})
        '
        'FURC_ANW_PAR
        '
        Me.FURC_ANW_PAR.Name = "FURC_ANW_PAR"
        '
        'MOBILITY_ANW_PAR
        '
        Me.MOBILITY_ANW_PAR.Name = "MOBILITY_ANW_PAR"
        Me.MOBILITY_ANW_PAR.Properties.FieldName = "MOBILITY_ANW_PAR"
        Me.MOBILITY_ANW_PAR.Properties.RowEdit = Me.RepMetrisi0_0Ews4
        '
        'DIAGNWSI_ANW_PAR
        '
        Me.DIAGNWSI_ANW_PAR.Name = "DIAGNWSI_ANW_PAR"
        Me.DIAGNWSI_ANW_PAR.Properties.FieldName = "DIAGNWSI_ANW_PAR"
        Me.DIAGNWSI_ANW_PAR.Properties.RowEdit = Me.RepImageComboDiagnwsi
        '
        'PROGNWSI_ANW_PAR
        '
        Me.PROGNWSI_ANW_PAR.Name = "PROGNWSI_ANW_PAR"
        Me.PROGNWSI_ANW_PAR.Properties.FieldName = "PROGNWSI_ANW_PAR"
        Me.PROGNWSI_ANW_PAR.Properties.RowEdit = Me.RepositoryItemImageComboBox1
        '
        'TEETH_ANW
        '
        Me.TEETH_ANW.Name = "TEETH_ANW"
        Me.TEETH_ANW.Properties.FieldName = "TEETH_ANW"
        Me.TEETH_ANW.Properties.ReadOnly = True
        '
        'FURC_ANW_GLWS
        '
        Me.FURC_ANW_GLWS.Name = "FURC_ANW_GLWS"
        '
        'AUTOCAL_ANW_GLWS
        '
        Me.AUTOCAL_ANW_GLWS.Name = "AUTOCAL_ANW_GLWS"
        '
        'RECESSION_ANW_GLWS
        '
        Me.RECESSION_ANW_GLWS.Name = "RECESSION_ANW_GLWS"
        '
        'PD_ANW_GLWS
        '
        Me.PD_ANW_GLWS.Name = "PD_ANW_GLWS"
        '
        'PD_KATW_GLWS
        '
        Me.PD_KATW_GLWS.Name = "PD_KATW_GLWS"
        '
        'RECESSION_KATW_GLWS
        '
        Me.RECESSION_KATW_GLWS.Name = "RECESSION_KATW_GLWS"
        '
        'AUTOCAL_KATW_GLWS
        '
        Me.AUTOCAL_KATW_GLWS.Name = "AUTOCAL_KATW_GLWS"
        '
        'FURC_KATW_GLWS
        '
        Me.FURC_KATW_GLWS.Name = "FURC_KATW_GLWS"
        '
        'TEETH_KATW
        '
        Me.TEETH_KATW.Name = "TEETH_KATW"
        Me.TEETH_KATW.Properties.FieldName = "TEETH_KATW"
        Me.TEETH_KATW.Properties.ReadOnly = True
        '
        'PROGNWSI_KATW_PAR
        '
        Me.PROGNWSI_KATW_PAR.Name = "PROGNWSI_KATW_PAR"
        Me.PROGNWSI_KATW_PAR.Properties.FieldName = "PROGNWSI_KATW_PAR"
        Me.PROGNWSI_KATW_PAR.Properties.RowEdit = Me.RepositoryItemImageComboBox1
        '
        'DIAGNWSI_KATW_PAR
        '
        Me.DIAGNWSI_KATW_PAR.Name = "DIAGNWSI_KATW_PAR"
        Me.DIAGNWSI_KATW_PAR.Properties.FieldName = "DIAGNWSI_KATW_PAR"
        Me.DIAGNWSI_KATW_PAR.Properties.RowEdit = Me.RepImageComboDiagnwsi
        '
        'MOBILITY_KATW_PAR
        '
        Me.MOBILITY_KATW_PAR.Name = "MOBILITY_KATW_PAR"
        Me.MOBILITY_KATW_PAR.Properties.FieldName = "MOBILITY_KATW_PAR"
        Me.MOBILITY_KATW_PAR.Properties.RowEdit = Me.RepMetrisi0_0Ews4
        '
        'FURC_KATW_PAR
        '
        Me.FURC_KATW_PAR.Name = "FURC_KATW_PAR"
        '
        'AUTOCAL_KATW_PAR
        '
        Me.AUTOCAL_KATW_PAR.Name = "AUTOCAL_KATW_PAR"
        '
        'RECESSION_KATW_PAR
        '
        Me.RECESSION_KATW_PAR.Name = "RECESSION_KATW_PAR"
        '
        'PD_KATW_PAR
        '
        Me.PD_KATW_PAR.Name = "PD_KATW_PAR"
        '
        'MultiEditorRowProperties2
        '
        Me.MultiEditorRowProperties2.FieldName = "PD_ANW_PAR0"
        Me.MultiEditorRowProperties2.RowEdit = Me.RepMetrisi0
        '
        'MultiEditorRowProperties3
        '
        Me.MultiEditorRowProperties3.FieldName = "PD_ANW_PAR1"
        Me.MultiEditorRowProperties3.RowEdit = Me.RepMetrisi1
        '
        'MultiEditorRowProperties4
        '
        Me.MultiEditorRowProperties4.FieldName = "PD_ANW_PAR2"
        Me.MultiEditorRowProperties4.RowEdit = Me.RepMetrisi2
        '
        'MultiEditorRowProperties5
        '
        Me.MultiEditorRowProperties5.FieldName = "RECESSION_ANW_PAR0"
        Me.MultiEditorRowProperties5.RowEdit = Me.RepMetrisi0
        '
        'MultiEditorRowProperties6
        '
        Me.MultiEditorRowProperties6.FieldName = "RECESSION_ANW_PAR1"
        Me.MultiEditorRowProperties6.RowEdit = Me.RepMetrisi1
        '
        'MultiEditorRowProperties7
        '
        Me.MultiEditorRowProperties7.FieldName = "RECESSION_ANW_PAR2"
        Me.MultiEditorRowProperties7.RowEdit = Me.RepMetrisi2
        '
        'MultiEditorRowProperties8
        '
        Me.MultiEditorRowProperties8.FieldName = "AUTOCAL_ANW_PAR0"
        Me.MultiEditorRowProperties8.ReadOnly = True
        Me.MultiEditorRowProperties8.RowEdit = Me.RepMetrisi0
        '
        'MultiEditorRowProperties9
        '
        Me.MultiEditorRowProperties9.FieldName = "AUTOCAL_ANW_PAR1"
        Me.MultiEditorRowProperties9.ReadOnly = True
        Me.MultiEditorRowProperties9.RowEdit = Me.RepMetrisi1
        '
        'MultiEditorRowProperties10
        '
        Me.MultiEditorRowProperties10.FieldName = "AUTOCAL_ANW_PAR2"
        Me.MultiEditorRowProperties10.ReadOnly = True
        Me.MultiEditorRowProperties10.RowEdit = Me.RepMetrisi2
        '
        'RepMetrisi0
        '
        Me.RepMetrisi0.AutoHeight = False
        Me.RepMetrisi0.Mask.EditMask = "-?\d{1,2}"
        Me.RepMetrisi0.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepMetrisi0.Name = "RepMetrisi0"
        '
        'RepMetrisi1
        '
        Me.RepMetrisi1.AutoHeight = False
        Me.RepMetrisi1.Mask.EditMask = "-?\d{1,2}"
        Me.RepMetrisi1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepMetrisi1.Name = "RepMetrisi1"
        '
        'RepMetrisi2
        '
        Me.RepMetrisi2.AutoHeight = False
        Me.RepMetrisi2.Mask.EditMask = "-?\d{1,2}"
        Me.RepMetrisi2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepMetrisi2.Name = "RepMetrisi2"
        '
        'RepMetrisi0_0Ews4
        '
        Me.RepMetrisi0_0Ews4.AutoHeight = False
        Me.RepMetrisi0_0Ews4.Mask.EditMask = "[0-4]"
        Me.RepMetrisi0_0Ews4.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepMetrisi0_0Ews4.Name = "RepMetrisi0_0Ews4"
        '
        'RepMetrisi1_0Ews4
        '
        Me.RepMetrisi1_0Ews4.AutoHeight = False
        Me.RepMetrisi1_0Ews4.Mask.EditMask = "[0-4]"
        Me.RepMetrisi1_0Ews4.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepMetrisi1_0Ews4.Name = "RepMetrisi1_0Ews4"
        '
        'RepMetrisi2_0Ews4
        '
        Me.RepMetrisi2_0Ews4.AutoHeight = False
        Me.RepMetrisi2_0Ews4.Mask.EditMask = "[0-4]"
        Me.RepMetrisi2_0Ews4.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepMetrisi2_0Ews4.Name = "RepMetrisi2_0Ews4"
        '
        'RepImageComboDiagnwsi
        '
        Me.RepImageComboDiagnwsi.AutoHeight = False
        Me.RepImageComboDiagnwsi.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Healthy", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Gingivitis", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mild periodontitis", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Moderate periodontitis", CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Severe periodontitis", CType(4, Short), -1)})
        Me.RepImageComboDiagnwsi.Name = "RepImageComboDiagnwsi"
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Good", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Fair", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Poor", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Questionable", CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Hopeless", CType(4, Short), -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'cboSeiraKataxwrisis
        '
        Me.cboSeiraKataxwrisis.Location = New System.Drawing.Point(4, 4)
        Me.cboSeiraKataxwrisis.Name = "cboSeiraKataxwrisis"
        Me.cboSeiraKataxwrisis.Properties.Items.AddRange(New Object() {"Site by site along the jaw", "Row by row down the tooth"})
        Me.cboSeiraKataxwrisis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSeiraKataxwrisis.EditValue = "Site by site along the jaw"
        Me.cboSeiraKataxwrisis.Size = New System.Drawing.Size(200, 20)
        Me.cboSeiraKataxwrisis.TabIndex = 0
        '
        'chEmfanisiPerigrafis
        '
        Me.chEmfanisiPerigrafis.Location = New System.Drawing.Point(212, 4)
        Me.chEmfanisiPerigrafis.Name = "chEmfanisiPerigrafis"
        Me.chEmfanisiPerigrafis.Properties.Caption = "Show descriptions"
        Me.chEmfanisiPerigrafis.Size = New System.Drawing.Size(150, 20)
        Me.chEmfanisiPerigrafis.TabIndex = 1
        '
        'btnParalipsiDontiou
        '
        Me.btnParalipsiDontiou.Location = New System.Drawing.Point(370, 2)
        Me.btnParalipsiDontiou.Name = "btnParalipsiDontiou"
        Me.btnParalipsiDontiou.Size = New System.Drawing.Size(110, 24)
        Me.btnParalipsiDontiou.TabIndex = 2
        Me.btnParalipsiDontiou.Text = "Skip tooth"
        '
        'btnKey10
        '
        Me.btnKey10.Location = New System.Drawing.Point(486, 2)
        Me.btnKey10.Name = "btnKey10"
        Me.btnKey10.Size = New System.Drawing.Size(50, 24)
        Me.btnKey10.TabIndex = 3
        Me.btnKey10.Text = "10+"
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(0, 502)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(784, 20)
        Me.LabelControl9.TabIndex = 5
        Me.LabelControl9.Visible = False
        '
        'LayoutToothDescription
        '
        Me.LayoutToothDescription.Control = Me.LabelControl9
        Me.LayoutToothDescription.Name = "LayoutToothDescription"
        Me.LayoutToothDescription.TextVisible = False
        Me.LayoutToothDescription.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.VPerioGrid
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.TextVisible = False
        '
        'tmrFrmPerioExamShowDialog
        '
        Me.tmrFrmPerioExamShowDialog.Interval = 200
        '
        'ctlPerio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.VPerioGrid)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.btnKey10)
        Me.Controls.Add(Me.btnParalipsiDontiou)
        Me.Controls.Add(Me.chEmfanisiPerigrafis)
        Me.Controls.Add(Me.cboSeiraKataxwrisis)
        Me.Name = "ctlPerio"
        Me.Size = New System.Drawing.Size(784, 522)
        CType(Me.VPerioGrid, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.RepMetrisi0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepMetrisi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepMetrisi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepMetrisi0_0Ews4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepMetrisi1_0Ews4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepMetrisi2_0Ews4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepImageComboDiagnwsi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSeiraKataxwrisis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chEmfanisiPerigrafis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutToothDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents chEmfanisiPerigrafis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnParalipsiDontiou As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutToothDescription As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnKey10 As DevExpress.XtraEditors.CheckButton

    Friend WithEvents VPerioGrid As MeldeRio.ctlVGrid
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PD_ANW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents RECESSION_ANW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents AUTOCAL_ANW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents FURC_ANW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents MOBILITY_ANW_PAR As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents DIAGNWSI_ANW_PAR As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents PROGNWSI_ANW_PAR As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents TEETH_ANW As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents FURC_ANW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents AUTOCAL_ANW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents RECESSION_ANW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents PD_ANW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents PD_KATW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents RECESSION_KATW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents AUTOCAL_KATW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents FURC_KATW_GLWS As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents TEETH_KATW As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents PROGNWSI_KATW_PAR As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents DIAGNWSI_KATW_PAR As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents MOBILITY_KATW_PAR As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents FURC_KATW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents AUTOCAL_KATW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents RECESSION_KATW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents PD_KATW_PAR As DevExpress.XtraVerticalGrid.Rows.MultiEditorRow
    Friend WithEvents RepMetrisi0 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepMetrisi1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepMetrisi2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepImageComboDiagnwsi As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents cboSeiraKataxwrisis As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrFrmPerioExamShowDialog As System.Windows.Forms.Timer
    Friend WithEvents RepMetrisi0_0Ews4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepMetrisi1_0Ews4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepMetrisi2_0Ews4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents MultiEditorRowProperties2 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties3 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties4 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties5 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties6 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties7 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties8 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties9 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
    Friend WithEvents MultiEditorRowProperties10 As DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties
End Class
