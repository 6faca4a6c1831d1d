<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPerioEpafesParemvoles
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
        Me.CtlPerioEpafes1 = New MeldeRio.ctlPerioEpafesParemvoles.cPerioEpafes()
        Me.SuspendLayout()
        '
        'CtlPerioEpafes1
        '
        Me.CtlPerioEpafes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPerioEpafes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPerioEpafes1.Name = "CtlPerioEpafes1"
        Me.CtlPerioEpafes1.Size = New System.Drawing.Size(200, 100)
        Me.CtlPerioEpafes1.TabIndex = 0
        '
        'ctlPerioEpafesParemvoles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlPerioEpafes1)
        Me.Name = "ctlPerioEpafesParemvoles"
        Me.Size = New System.Drawing.Size(200, 100)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlPerioEpafes1 As MeldeRio.ctlPerioEpafesParemvoles.cPerioEpafes
End Class
