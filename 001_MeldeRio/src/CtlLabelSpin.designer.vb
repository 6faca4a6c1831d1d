<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlLabelSpin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlLabelSpin))
        Me.FlowLayoutPanelMain = New System.Windows.Forms.FlowLayoutPanel
        Me.SpinEdit = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.FlowLayoutPanelMain.SuspendLayout()
        CType(Me.SpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.FlowLayoutPanelMain.Controls.Add(Me.SpinEdit)
        Me.FlowLayoutPanelMain.Controls.Add(Me.LabelControl4)
        Me.FlowLayoutPanelMain.Name = "FlowLayoutPanelMain"
        '
        'SpinEdit
        '
        resources.ApplyResources(Me.SpinEdit, "SpinEdit")
        Me.SpinEdit.Name = "SpinEdit"
        Me.SpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEdit.Properties.Mask.EditMask = resources.GetString("SpinEdit.Properties.Mask.EditMask")
        Me.SpinEdit.Properties.MaxLength = 3
        Me.SpinEdit.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        '
        'LabelControl4
        '
        resources.ApplyResources(Me.LabelControl4, "LabelControl4")
        Me.LabelControl4.Name = "LabelControl4"
        '
        'ctlLabelSpin
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanelMain)
        Me.MaximumSize = New System.Drawing.Size(999999, 56)
        Me.MinimumSize = New System.Drawing.Size(539, 56)
        Me.Name = "ctlLabelSpin"
        Me.Controls.SetChildIndex(Me.FlowLayoutPanelMain, 0)
        Me.Controls.SetChildIndex(Me.LabelControlTitle, 0)
        Me.FlowLayoutPanelMain.ResumeLayout(False)
        Me.FlowLayoutPanelMain.PerformLayout()
        CType(Me.SpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanelMain As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

End Class
