<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppointments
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
        Me.CtlAppointments1 = New MeldeRio.ctlAppointments()
        Me.SuspendLayout()
        '
        'CtlAppointments1
        '
        Me.CtlAppointments1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlAppointments1.Location = New System.Drawing.Point(0, 0)
        Me.CtlAppointments1.Name = "CtlAppointments1"
        Me.CtlAppointments1.Size = New System.Drawing.Size(1000, 700)
        Me.CtlAppointments1.TabIndex = 0
        '
        'frmAppointments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.CtlAppointments1)
        Me.Name = "frmAppointments"
        Me.ShowIcon = False
        Me.Text = "Appointments"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlAppointments1 As MeldeRio.ctlAppointments
End Class
