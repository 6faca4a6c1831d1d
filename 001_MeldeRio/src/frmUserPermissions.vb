''' <summary>Users and their permissions (PubFrmUserPermissions), hosting ctlUserPermissionsTabContainer.</summary>
Public Class frmUserPermissions

    Private Sub frmUserPermissions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The position is saved unless this is an MDI child under UIStyle 0. The shared reference
        ' is then cleared so the next request makes a new window.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        PubFrmUserPermissions = Nothing
    End Sub

    Private Sub frmUserPermissions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The users list layout is saved while its control still exists.
        CtlUserPermissionsTabContainer.CtlListUsers.SaveControlLayout()
    End Sub

    Private Sub frmUserPermissions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
