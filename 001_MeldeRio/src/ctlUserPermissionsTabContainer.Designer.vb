<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlUserPermissionsTabContainer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlUserPermissionsTabContainer))
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageUsers = New DevExpress.XtraTab.XtraTabPage()
        Me.CtlListUsers = New MeldeRio.ctlListUsers()
        Me.XtraTabPageRoles = New DevExpress.XtraTab.XtraTabPage()
        Me.CtlRolesEditor = New MeldeRio.ctlRolesEditor()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageUsers.SuspendLayout()
        Me.XtraTabPageRoles.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl
        '
        resources.ApplyResources(Me.XtraTabControl, "XtraTabControl")
        Me.XtraTabControl.Name = "XtraTabControl"
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageUsers
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageUsers, Me.XtraTabPageRoles})
        '
        'XtraTabPageUsers
        '
        resources.ApplyResources(Me.XtraTabPageUsers, "XtraTabPageUsers")
        Me.XtraTabPageUsers.Controls.Add(Me.CtlListUsers)
        Me.XtraTabPageUsers.Name = "XtraTabPageUsers"
        '
        'CtlListUsers
        '
        resources.ApplyResources(Me.CtlListUsers, "CtlListUsers")
        Me.CtlListUsers.LoadingData = False
        Me.CtlListUsers.Name = "CtlListUsers"
        '
        'XtraTabPageRoles
        '
        resources.ApplyResources(Me.XtraTabPageRoles, "XtraTabPageRoles")
        Me.XtraTabPageRoles.Controls.Add(Me.CtlRolesEditor)
        Me.XtraTabPageRoles.Name = "XtraTabPageRoles"
        '
        'CtlRolesEditor
        '
        resources.ApplyResources(Me.CtlRolesEditor, "CtlRolesEditor")
        Me.CtlRolesEditor.Name = "CtlRolesEditor"
        '
        'ctlUserPermissionsTabContainer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabControl)
        Me.Name = "ctlUserPermissionsTabContainer"
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPageUsers.ResumeLayout(False)
        Me.XtraTabPageRoles.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageUsers As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageRoles As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CtlListUsers As MeldeRio.ctlListUsers
    Friend WithEvents CtlRolesEditor As MeldeRio.ctlRolesEditor

End Class
