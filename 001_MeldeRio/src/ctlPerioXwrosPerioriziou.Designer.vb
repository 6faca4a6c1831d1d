<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPerioXwrosPerioriziou
    Inherits MeldeRio.ctlLabel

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPerioXwrosPerioriziou))
        Me.FlowLayoutPanelMain = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckEditFysiologikos = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditHanoidis = New DevExpress.XtraEditors.CheckEdit()
        Me.CtlCboTeethSelectorHanoidis = New MeldeRio.ctlCboTeethSelector()
        Me.CheckEditOliki = New DevExpress.XtraEditors.CheckEdit()
        Me.CtlCboTeethSelectorOliki = New MeldeRio.ctlCboTeethSelector()
        Me.FlowLayoutPanelMain.SuspendLayout()
        CType(Me.CheckEditFysiologikos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditHanoidis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditOliki.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControlTitle
        '
        Me.LabelControlTitle.Appearance.Font = CType(resources.GetObject("LabelControlTitle.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.LabelControlTitle, "LabelControlTitle")
        '
        'FlowLayoutPanelMain
        '
        resources.ApplyResources(Me.FlowLayoutPanelMain, "FlowLayoutPanelMain")
        Me.FlowLayoutPanelMain.Controls.Add(Me.CheckEditFysiologikos)
        Me.FlowLayoutPanelMain.Controls.Add(Me.CheckEditHanoidis)
        Me.FlowLayoutPanelMain.Controls.Add(Me.CtlCboTeethSelectorHanoidis)
        Me.FlowLayoutPanelMain.Controls.Add(Me.CheckEditOliki)
        Me.FlowLayoutPanelMain.Controls.Add(Me.CtlCboTeethSelectorOliki)
        Me.FlowLayoutPanelMain.Name = "FlowLayoutPanelMain"
        '
        'CheckEditFysiologikos
        '
        resources.ApplyResources(Me.CheckEditFysiologikos, "CheckEditFysiologikos")
        Me.CheckEditFysiologikos.Name = "CheckEditFysiologikos"
        Me.CheckEditFysiologikos.Properties.AutoWidth = True
        Me.CheckEditFysiologikos.Properties.Caption = resources.GetString("CheckEditFysiologikos.Properties.Caption")
        '
        'CheckEditHanoidis
        '
        resources.ApplyResources(Me.CheckEditHanoidis, "CheckEditHanoidis")
        Me.CheckEditHanoidis.Name = "CheckEditHanoidis"
        Me.CheckEditHanoidis.Properties.AutoWidth = True
        Me.CheckEditHanoidis.Properties.Caption = resources.GetString("CheckEditHanoidis.Properties.Caption")
        '
        'CtlCboTeethSelectorHanoidis
        '
        resources.ApplyResources(Me.CtlCboTeethSelectorHanoidis, "CtlCboTeethSelectorHanoidis")
        Me.CtlCboTeethSelectorHanoidis.Name = "CtlCboTeethSelectorHanoidis"
        '
        'CheckEditOliki
        '
        resources.ApplyResources(Me.CheckEditOliki, "CheckEditOliki")
        Me.CheckEditOliki.Name = "CheckEditOliki"
        Me.CheckEditOliki.Properties.AutoWidth = True
        Me.CheckEditOliki.Properties.Caption = resources.GetString("CheckEditOliki.Properties.Caption")
        '
        'CtlCboTeethSelectorOliki
        '
        resources.ApplyResources(Me.CtlCboTeethSelectorOliki, "CtlCboTeethSelectorOliki")
        Me.CtlCboTeethSelectorOliki.Name = "CtlCboTeethSelectorOliki"
        '
        'ctlPerioXwrosPerioriziou
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanelMain)
        Me.MaximumSize = New System.Drawing.Size(999999, 56)
        Me.MinimumSize = New System.Drawing.Size(866, 56)
        Me.Name = "ctlPerioXwrosPerioriziou"
        Me.Controls.SetChildIndex(Me.LabelControlTitle, 0)
        Me.Controls.SetChildIndex(Me.FlowLayoutPanelMain, 0)
        Me.FlowLayoutPanelMain.ResumeLayout(False)
        CType(Me.CheckEditFysiologikos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditHanoidis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditOliki.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanelMain As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CtlCboTeethSelectorHanoidis As MeldeRio.ctlCboTeethSelector
    Friend WithEvents CheckEditFysiologikos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditHanoidis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditOliki As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CtlCboTeethSelectorOliki As MeldeRio.ctlCboTeethSelector

End Class
