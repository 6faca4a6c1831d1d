<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListAppointmentLabels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListAppointmentLabels))
        Me.CtlListAppointmentLabels = New MeldeRio.ctlListAppointmentLabels()
        Me.SuspendLayout()
        '
        'CtlListAppointmentLabels
        '
        Me.CtlListAppointmentLabels.AccessibleDescription = Nothing
        Me.CtlListAppointmentLabels.AccessibleName = Nothing
        resources.ApplyResources(Me.CtlListAppointmentLabels, "CtlListAppointmentLabels")
        Me.CtlListAppointmentLabels.BackgroundImage = Nothing
        Me.CtlListAppointmentLabels.CtlReady = False
        Me.CtlListAppointmentLabels.LoadingData = False
        Me.CtlListAppointmentLabels.Name = "CtlListAppointmentLabels"
        '
        'frmListAppointmentLabels
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlListAppointmentLabels)
        Me.Icon = Nothing
        Me.Name = "frmListAppointmentLabels"
        Me.ShowIcon = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlListAppointmentLabels As Global.MeldeRio.ctlListAppointmentLabels
End Class
