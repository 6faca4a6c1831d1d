<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSpinWithLabel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSpinWithLabel))
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.SpinEdit = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl = New DevExpress.XtraEditors.LabelControl
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.SpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.SpinEdit)
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelControl)
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'SpinEdit
        '
        resources.ApplyResources(Me.SpinEdit, "SpinEdit")
        Me.SpinEdit.Name = "SpinEdit"
        Me.SpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEdit.Properties.Mask.EditMask = resources.GetString("SpinEdit.Properties.Mask.EditMask")
        Me.SpinEdit.Properties.MaxLength = 3
        '
        'LabelControl
        '
        resources.ApplyResources(Me.LabelControl, "LabelControl")
        Me.LabelControl.Name = "LabelControl"
        '
        'ctlSpinWithLabel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "ctlSpinWithLabel"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.SpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl As DevExpress.XtraEditors.LabelControl

End Class
