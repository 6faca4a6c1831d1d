<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListContacts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListContacts))
        Me.CtlListContacts = New MeldeRio.ctlListContacts
        Me.SuspendLayout()
        '
        'CtlListContacts
        '
        Me.CtlListContacts.AccessibleDescription = Nothing
        Me.CtlListContacts.AccessibleName = Nothing
        resources.ApplyResources(Me.CtlListContacts, "CtlListContacts")
        Me.CtlListContacts.BackgroundImage = Nothing
        Me.CtlListContacts.CtlReady = False
        Me.CtlListContacts.LoadingData = False
        Me.CtlListContacts.Name = "CtlListContacts"
        '
        'frmListContacts
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlListContacts)
        Me.Icon = Nothing
        Me.Name = "frmListContacts"
        Me.ShowIcon = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlListContacts As MeldeRio.ctlListContacts

End Class
