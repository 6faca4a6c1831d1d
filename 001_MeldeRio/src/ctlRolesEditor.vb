''' <summary>
''' The roles editor page of ctlUserPermissionsTabContainer. The container removes the page at run
''' time, so the control holds nothing of its own.
''' </summary>
Public Class ctlRolesEditor

End Class
