<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlLabelDateMemo
    Inherits MeldeRio.ctlLabelMemo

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
        Me.DateEditMain = New DevExpress.XtraEditors.DateEdit
        CType(Me.MemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditMain.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MemoEdit
        '
        Me.MemoEdit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit.Dock = System.Windows.Forms.DockStyle.None
        Me.MemoEdit.Location = New System.Drawing.Point(127, 23)
        Me.MemoEdit.Size = New System.Drawing.Size(302, 34)
        '
        'LabelControlTitle
        '
        Me.LabelControlTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControlTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlTitle.Size = New System.Drawing.Size(423, 18)
        '
        'DateEditMain
        '
        Me.DateEditMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateEditMain.EditValue = Nothing
        Me.DateEditMain.Location = New System.Drawing.Point(6, 23)
        Me.DateEditMain.Name = "DateEditMain"
        Me.DateEditMain.Properties.AutoHeight = False
        Me.DateEditMain.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditMain.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DateEditMain.Size = New System.Drawing.Size(115, 34)
        Me.DateEditMain.TabIndex = 21
        '
        'ctlLabelDateMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DateEditMain)
        Me.Name = "ctlLabelDateMemo"
        Me.Controls.SetChildIndex(Me.LabelControlTitle, 0)
        Me.Controls.SetChildIndex(Me.MemoEdit, 0)
        Me.Controls.SetChildIndex(Me.DateEditMain, 0)
        CType(Me.MemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditMain.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateEditMain As DevExpress.XtraEditors.DateEdit

End Class
