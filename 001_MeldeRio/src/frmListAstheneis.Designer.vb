<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListAstheneis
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
        Me.CtlListAstheneis1 = New MeldeRio.ctlListAstheneis()
        Me.SuspendLayout()
        '
        'CtlListAstheneis1
        '
        Me.CtlListAstheneis1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlListAstheneis1.Location = New System.Drawing.Point(0, 0)
        Me.CtlListAstheneis1.Name = "CtlListAstheneis1"
        Me.CtlListAstheneis1.Size = New System.Drawing.Size(900, 600)
        Me.CtlListAstheneis1.TabIndex = 0
        '
        'frmListAstheneis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.CtlListAstheneis1)
        Me.Name = "frmListAstheneis"
        Me.ShowIcon = False
        Me.Text = "Patients"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlListAstheneis1 As MeldeRio.ctlListAstheneis
End Class
