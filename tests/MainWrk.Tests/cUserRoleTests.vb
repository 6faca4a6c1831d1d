Imports Xunit
Imports MainWrk

Public Class cUserRoleTests

    <Fact>
    Public Sub AdministratorMayDoEverything()
        ' An administrator role must turn on every display flag checked here, give Full income and
        ' expense rights and give Update on EpikirwsiErgasiwn.
        Dim r As New cUserRole(cUserRole.Roles.Administrator)
        Assert.True(r.IsAdministrator)
        Assert.True(r.DisplayPracticeInfo AndAlso r.DisplayMedicalHistory AndAlso r.DisplayGoogleCalendarSyncSettings AndAlso r.DisplayInvoiceSettings)
        Assert.Equal(cUserRole.EsodaEksodaRights.Full, r.EsodaEksoda)
        Assert.Equal(modEnums.Permission.Update, r.EpikirwsiErgasiwn)
    End Sub

    <Fact>
    Public Sub SecretarySeesNoMedicalHistoryNorSettingsAndOnlyRecentIncome()
        Dim r As New cUserRole(cUserRole.Roles.Secretary)
        Assert.False(r.IsAdministrator)
        Assert.False(r.DisplayMedicalHistory)
        Assert.False(r.DisplayPracticeInfo)
        Assert.False(r.DisplayInvoiceSettings)
        ' A secretary's income and expense rights stop at LessThanOneMonth. The work-check
        ' permission only has to be something other than Update.
        Assert.Equal(cUserRole.EsodaEksodaRights.LessThanOneMonth, r.EsodaEksoda)
        Assert.NotEqual(modEnums.Permission.Update, r.EpikirwsiErgasiwn)
    End Sub

    <Fact>
    Public Sub WithRolesDisabledEverythingIsAllowed()
        ' A cUserRole built without a role behaves as an administrator in every flag and right
        ' checked here.
        Dim r As New cUserRole()
        Assert.True(r.IsAdministrator)
        Assert.True(r.DisplayPracticeInfo AndAlso r.DisplayMedicalHistory AndAlso r.DisplayGoogleCalendarSyncSettings AndAlso r.DisplayInvoiceSettings)
        Assert.Equal(cUserRole.EsodaEksodaRights.Full, r.EsodaEksoda)
    End Sub
End Class
