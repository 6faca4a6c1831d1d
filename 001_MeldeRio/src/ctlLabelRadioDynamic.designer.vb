<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlLabelRadioDynamic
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
        Me.RadioGroup = New DevExpress.XtraEditors.RadioGroup
        CType(Me.RadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControlTitle
        '
        Me.LabelControlTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControlTitle.Size = New System.Drawing.Size(453, 24)
        '
        'RadioGroup
        '
        Me.RadioGroup.Location = New System.Drawing.Point(2, 24)
        Me.RadioGroup.Name = "RadioGroup"
        Me.RadioGroup.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroup.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroup.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup.Size = New System.Drawing.Size(453, 22)
        Me.RadioGroup.TabIndex = 23
        '
        'ctlLabelRadioDynamic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadioGroup)
        Me.MaximumSize = New System.Drawing.Size(999999, 50)
        Me.MinimumSize = New System.Drawing.Size(200, 50)
        Me.Name = "ctlLabelRadioDynamic"
        Me.Size = New System.Drawing.Size(455, 48)
        Me.Controls.SetChildIndex(Me.RadioGroup, 0)
        Me.Controls.SetChildIndex(Me.LabelControlTitle, 0)
        CType(Me.RadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents RadioGroup As DevExpress.XtraEditors.RadioGroup
End Class
