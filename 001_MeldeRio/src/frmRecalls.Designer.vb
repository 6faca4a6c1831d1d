<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecalls
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.CtlRecalls1 = New MeldeRio.ctlRecalls()
        Me.SuspendLayout()
        '
        'CtlRecalls1
        '
        Me.CtlRecalls1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRecalls1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRecalls1.Name = "CtlRecalls1"
        Me.CtlRecalls1.Size = New System.Drawing.Size(900, 600)
        Me.CtlRecalls1.TabIndex = 0
        '
        'frmRecalls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.CtlRecalls1)
        Me.Name = "frmRecalls"
        Me.ShowIcon = False
        Me.Text = "Recalls"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlRecalls1 As MeldeRio.ctlRecalls
End Class
