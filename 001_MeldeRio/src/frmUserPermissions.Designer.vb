<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserPermissions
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
        Me.CtlUserPermissionsTabContainer = New MeldeRio.ctlUserPermissionsTabContainer()
        Me.SuspendLayout()
        '
        'CtlUserPermissionsTabContainer
        '
        Me.CtlUserPermissionsTabContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlUserPermissionsTabContainer.Location = New System.Drawing.Point(0, 0)
        Me.CtlUserPermissionsTabContainer.Name = "CtlUserPermissionsTabContainer"
        Me.CtlUserPermissionsTabContainer.Size = New System.Drawing.Size(800, 560)
        Me.CtlUserPermissionsTabContainer.TabIndex = 0
        '
        'frmUserPermissions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.CtlUserPermissionsTabContainer)
        Me.Name = "frmUserPermissions"
        Me.ShowIcon = False
        Me.Text = "Users"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlUserPermissionsTabContainer As MeldeRio.ctlUserPermissionsTabContainer
End Class
