Partial Class ctlPerio
    Inherits DevExpress.XtraEditors.XtraUserControl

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
