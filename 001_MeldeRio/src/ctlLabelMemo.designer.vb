<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlLabelMemo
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
        Me.MemoEdit = New DevExpress.XtraEditors.MemoEdit
        CType(Me.MemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControlTitle
        '
        Me.LabelControlTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControlTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControlTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControlTitle.Location = New System.Drawing.Point(6, 5)
        Me.LabelControlTitle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.LabelControlTitle.Size = New System.Drawing.Size(425, 18)
        '
        'MemoEdit
        '
        Me.MemoEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit.EditValue = ""
        Me.MemoEdit.Location = New System.Drawing.Point(6, 23)
        Me.MemoEdit.MinimumSize = New System.Drawing.Size(40, 34)
        Me.MemoEdit.Name = "MemoEdit"
        Me.MemoEdit.Size = New System.Drawing.Size(425, 34)
        Me.MemoEdit.TabIndex = 20
        '
        'ctlLabelMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MemoEdit)
        Me.MaximumSize = New System.Drawing.Size(99999, 65)
        Me.MinimumSize = New System.Drawing.Size(200, 65)
        Me.Name = "ctlLabelMemo"
        Me.Padding = New System.Windows.Forms.Padding(6, 5, 6, 6)
        Me.Size = New System.Drawing.Size(437, 63)
        Me.Controls.SetChildIndex(Me.LabelControlTitle, 0)
        Me.Controls.SetChildIndex(Me.MemoEdit, 0)
        CType(Me.MemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents MemoEdit As DevExpress.XtraEditors.MemoEdit

End Class
