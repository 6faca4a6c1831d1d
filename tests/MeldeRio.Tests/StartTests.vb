Imports Xunit
Imports MeldeRio
Imports MainWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The start up to the main window, against a database made from schema.sql.</summary>
Public Class StartTests
    Private ReadOnly cs As String

    Public Sub New()
        cs = TestDb.Create("melderio")
        Dim csb As New FbConnectionStringBuilder(cs)
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AppConfig.nini.xml"),
            "<Nini><Section Name=""Settings""><Key Name=""Locale"" Value=""en-US"" /></Section>" &
            "<Section Name=""Database""><Key Name=""DatabaseLocation"" Value=""remote"" /><Key Name=""DatabaseHost"" Value=""127.0.0.1"" />" &
            "<Key Name=""DatabaseRemotePath"" Value=""" & csb.Database & """ /><Key Name=""AutomaticBackup"" Value=""False"" /></Section></Nini>")
    End Sub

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
        Assert.True(modStart.StartUp())
        Assert.True(PubActiveUserRole.IsAdministrator)
        Assert.True(AdminItemsVisible())
    End Sub

    <Fact>
    Public Sub WithRolesOnASecretaryLogsInOnlyWithHerPasswordAndSeesNoAdminItems()
        Assert.True(modStart.StartUp())
        PubFrmMain.Dispose()
        PubObjDB.ExecuteSQL("UPDATE PRACTICE_INFO SET ROLES_ENABLED = 1")
        Dim oSecretary As New cProvider With {.Name = "Maria", .LastName = "Papa", .Role = cUserRole.Roles.Secretary, .Password = "s3cret"}
        oSecretary.SaveProvider(PubObjDB)
        PubActiveUserRole = Nothing

        Assert.False(frmLogin.Login(oSecretary.ID, "wrong"))
        Assert.Null(PubActiveUserRole)
        Assert.True(frmLogin.Login(oSecretary.ID, "s3cret"))
        Assert.False(PubActiveUserRole.IsAdministrator)
        PubFrmMain = New frmMain
        Assert.False(AdminItemsVisible())
    End Sub
End Class
