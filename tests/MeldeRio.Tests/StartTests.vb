Imports Xunit
Imports MeldeRio
Imports MainWrk

''' <summary>The start up to the main window, against a database made from schema.sql.</summary>
Public Class StartTests
    ''' <summary>
    ''' Shows the main window, pumps pending messages, reads whether the statistics bar item is
    ''' anything but Never, and disposes the window in Finally. Each call therefore uses up
    ''' PubFrmMain, and a caller must assign a new one before calling again.
    ''' </summary>
    Private Shared Function AdminItemsVisible() As Boolean
        PubFrmMain.Show()
        Application.DoEvents()
        Try
            Return PubFrmMain.BarStatistics.Visibility <> DevExpress.XtraBars.BarItemVisibility.Never
        Finally
            PubFrmMain.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub WithRolesOffTheStartOpensTheMainWindowWithEveryItem()
        ' On the "start" database the start runs to the main window and leaves the active user an
        ' administrator.
        StartProgram("start")
        Assert.True(PubActiveUserRole.IsAdministrator)
        Assert.True(AdminItemsVisible())
    End Sub

    <Fact>
    Public Sub WithRolesOnASecretaryLogsInOnlyWithHerPasswordAndSeesNoAdminItems()
        StartProgram("roles")
        ' The window the start built is disposed here because the test builds its own after the
        ' login below.
        PubFrmMain.Dispose()
        ' Roles are switched on in the table only after the start, so the start itself ran with
        ' them off.
        PubObjDB.ExecuteSQL("UPDATE PRACTICE_INFO SET ROLES_ENABLED = 1")
        Dim oSecretary As New cProvider With {.Name = "Maria", .LastName = "Papa", .Role = cUserRole.Roles.Secretary, .Password = "s3cret"}
        oSecretary.SaveProvider(PubObjDB)
        ' Cleared so the failed login below can be shown to leave no role set.
        PubActiveUserRole = Nothing

        Assert.False(frmLogin.Login(oSecretary.ID, "wrong"))
        Assert.Null(PubActiveUserRole)
        Assert.True(frmLogin.Login(oSecretary.ID, "s3cret"))
        Assert.False(PubActiveUserRole.IsAdministrator)
        ' A fresh window is needed because the one from the start was disposed above.
        PubFrmMain = New frmMain
        Assert.False(AdminItemsVisible())
    End Sub
End Class
