<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListTreatmentCategories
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListTreatmentCategories))
        Me.CtlTreatmentCategories1 = New MeldeRio.ctlTreatmentCategories()
        Me.SuspendLayout()
        '
        'CtlTreatmentCategories1
        '
        Me.CtlTreatmentCategories1.AccessibleDescription = Nothing
        Me.CtlTreatmentCategories1.AccessibleName = Nothing
        resources.ApplyResources(Me.CtlTreatmentCategories1, "CtlTreatmentCategories1")
        Me.CtlTreatmentCategories1.BackgroundImage = Nothing
        Me.CtlTreatmentCategories1.CtlReady = False
        Me.CtlTreatmentCategories1.LoadingData = False
        Me.CtlTreatmentCategories1.Name = "CtlTreatmentCategories1"
        '
        'frmListTreatmentCategories
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlTreatmentCategories1)
        Me.Icon = Nothing
        Me.Name = "frmListTreatmentCategories"
        Me.ShowIcon = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlTreatmentCategories1 As MeldeRio.ctlTreatmentCategories
End Class
