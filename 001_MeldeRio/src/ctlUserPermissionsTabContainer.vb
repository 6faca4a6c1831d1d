''' <summary>
''' On load outside design mode, removes XtraTabPageRoles from XtraTabControl, so that page appears
''' only in the designer.
''' </summary>
Public Class ctlUserPermissionsTabContainer

    Private Sub ctlUserPermissionsTabContainer_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.DesignMode = False Then
            XtraTabControl.TabPages.Remove(XtraTabPageRoles)
        End If
    End Sub
End Class
