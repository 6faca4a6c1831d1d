Imports System.IO
Imports Xunit
Imports FirebirdSql.Data.FirebirdClient
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Btech.Synchronization

Public Class GoogleCalendarSyncTests
    <Fact>
    Public Sub AppointmentIsWrittenToTheCalendarAndAGoogleChangeIsReadBack()
        ' Each run works in its own temp folder; the calendar data folder and the pairs file are
        ' shared settings that are pointed into it, and the folder is deleted at the end.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "btech_sync_" & Guid.NewGuid().ToString("N"))
        CalendarService.DataFolder = Path.Combine(folder, "google")
        MeldeRioGoogleCalendarSynchronizer.PairsFile = Path.Combine(folder, "pairs.xml")
        MeldeRioGoogleCalendarSynchronizer.ConnectionString = TestDb.Create("btech")
        Dim db As New DataWrk.cData(MeldeRioGoogleCalendarSynchronizer.ConnectionString)
        Dim sToken As String = GoogleSignIn.GetRefreshToken()
        ' The settings row holds the refresh token as GOOGLE_PASSWORD, the primary calendar and a
        ' window of seven days on each side, so an appointment set for tomorrow at 10:00 falls
        ' inside it.
        db.ExecuteSQL("UPDATE PRACTICE_INFO SET GOOGLE_PASSWORD = @T, GOOGLE_CALENDAR_GUID = 'primary', GOOGLE_CALENDAR_DAYS_BEFORE = 7, GOOGLE_CALENDAR_DAYS_AFTER = 7 WHERE ID = 1", {New FbParameter("@T", sToken)})
        db.ExecuteSQL("INSERT INTO ASTHENEIS (ID, ONOMA, EPONIMO) VALUES (1, 'Maria', 'Papa')")
        Dim dStart As Date = Date.Today.AddDays(1).AddHours(10)
        db.ExecuteSQL("INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, LIKSI, SIMIOSEIS, IDASTHENI) VALUES (5, @S, @E, 'check', 1)", {New FbParameter("@S", dStart), New FbParameter("@E", dStart.AddHours(1))})

        Dim sync As New MeldeRioGoogleCalendarSynchronizer
        ' Settings are loaded first, then sign-in happens, and only then does the first pass write
        ' the appointment out.
        sync.SetSyncronizationSettings()
        sync.Authenticate()
        sync.Synchronize()
        Dim google As New CalendarService(GoogleSignIn.GetAccessToken(sToken))
        Dim ev As Google.Apis.Calendar.v3.Data.Event = Assert.Single(google.Events.List("primary"))
        ' The event title is EPONIMO followed by ONOMA of patient 1, giving "Papa Maria".
        Assert.Equal("Papa Maria", ev.Summary)
        Assert.Equal(dStart, ev.Start.DateTime.Value)

        Threading.Thread.Sleep(50)
        ' The event is moved two hours later on the calendar side, from 10:00 to 12:00, and the
        ' next pass must carry that start back into ENARKSI.
        ev.Start.DateTime = dStart.AddHours(2)
        ev.End.DateTime = dStart.AddHours(3)
        google.Events.Update(ev, "primary", ev.Id)
        sync.Synchronize()
        Assert.Equal(dStart.AddHours(2), CDate(db.ExecuteScalar("SELECT ENARKSI FROM ASTHENWNRANDEVOU WHERE ID = 5")))
        ' There is still only one event, so the second pass changed the local row and did not post
        ' a copy.
        Assert.Single(google.Events.List("primary"))
        Directory.Delete(folder, True)
    End Sub
End Class
