<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDynamicLabelCombo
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
        Me.FlowLayoutPanelMain = New System.Windows.Forms.FlowLayoutPanel
        Me.LabelControlMain = New DevExpress.XtraEditors.LabelControl
        Me.LookUpEditMain = New DevExpress.XtraEditors.LookUpEdit
        Me.FlowLayoutPanelMain.SuspendLayout()
        CType(Me.LookUpEditMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlowLayoutPanelMain
        '
        Me.FlowLayoutPanelMain.Controls.Add(Me.LabelControlMain)
        Me.FlowLayoutPanelMain.Controls.Add(Me.LookUpEditMain)
        Me.FlowLayoutPanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelMain.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanelMain.Name = "FlowLayoutPanelMain"
        Me.FlowLayoutPanelMain.Size = New System.Drawing.Size(255, 26)
        Me.FlowLayoutPanelMain.TabIndex = 0
        '
        'LabelControlMain
        '
        Me.LabelControlMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelControlMain.Location = New System.Drawing.Point(3, 6)
        Me.LabelControlMain.Name = "LabelControlMain"
        Me.LabelControlMain.Size = New System.Drawing.Size(66, 13)
        Me.LabelControlMain.TabIndex = 0
        Me.LabelControlMain.Text = "LabelControl1"
        '
        'LookUpEditMain
        '
        Me.LookUpEditMain.Location = New System.Drawing.Point(75, 3)
        Me.LookUpEditMain.MinimumSize = New System.Drawing.Size(123, 0)
        Me.LookUpEditMain.Name = "LookUpEditMain"
        Me.LookUpEditMain.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditMain.Size = New System.Drawing.Size(123, 20)
        Me.LookUpEditMain.TabIndex = 1
        '
        'ctlDynamicLabelCombo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanelMain)
        Me.MinimumSize = New System.Drawing.Size(0, 26)
        Me.Name = "ctlDynamicLabelCombo"
        Me.Size = New System.Drawing.Size(255, 26)
        Me.FlowLayoutPanelMain.ResumeLayout(False)
        Me.FlowLayoutPanelMain.PerformLayout()
        CType(Me.LookUpEditMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanelMain As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LabelControlMain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditMain As DevExpress.XtraEditors.LookUpEdit

End Class
