Imports Xunit
Imports DataWrk
Imports MainWrk

''' <summary>The appointment book's background work on ASTHENWNRANDEVOU.</summary>
Public Class cAstheniRandevouTests
    ''' <summary>
    ''' Each test instance gets a new database of its own.
    ''' </summary>
    Private ReadOnly db As New cData(TestDb.Create("randevou"))

    ''' <summary>Adds an appointment ending HoursFromNow from now and returns its ID.</summary>
    Private Function AddAppointment(ByVal HoursFromNow As Integer, ByVal Katastasi As modEnums.KatastasiRandevou, ByVal AutoKatastasi As Boolean, ByVal AutoDelete As Boolean) As Integer
        ' LIKSI is HoursFromNow away from the current time and ENARKSI is 30 minutes before it, so
        ' a negative value gives an appointment that is already over.
        Dim Liksi As Date = Now.AddHours(HoursFromNow)
        ' Dates go in as literals from getMySQLDateAndTime; ID 0 is sent and the stored ID comes
        ' back through RETURNING.
        Return CInt(db.ExecuteScalar(String.Format("INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, LIKSI, IDASTHENI, KATASTASI, AUTOKATASTASI, AUTODELETE) VALUES (0, '{0}', '{1}', 1, {2}, {3}, {4}) RETURNING ID",
                                                   DataFunctions.getMySQLDateAndTime(Liksi.AddMinutes(-30)), DataFunctions.getMySQLDateAndTime(Liksi), CInt(Katastasi), If(AutoKatastasi, 1, 0), If(AutoDelete, 1, 0))))
    End Function

    Private Function KatastasiOf(ByVal ID As Integer) As Object
        ' The delete test reads a missing row as Nothing from this query.
        Return db.ExecuteScalar("SELECT KATASTASI FROM ASTHENWNRANDEVOU WHERE ID = " & ID)
    End Function

    <Fact>
    Public Sub AutoStatusMarksDoneOnlyPastPendingAppointmentsThatAskForIt()
        ' Each of the other three cases differs from the first in one condition: AUTOKATASTASI is
        ' off, the appointment ends two hours from now, or its status is already NoArrive.
        Dim asks As Integer = AddAppointment(-2, modEnums.KatastasiRandevou.Pending, True, False)
        Dim doesNotAsk As Integer = AddAppointment(-2, modEnums.KatastasiRandevou.Pending, False, False)
        Dim notYet As Integer = AddAppointment(2, modEnums.KatastasiRandevou.Pending, True, False)
        Dim noArrive As Integer = AddAppointment(-2, modEnums.KatastasiRandevou.NoArrive, True, False)

        ' One pass runs over the table with this database, and only the first case may change.
        Call New cAstheniRandevou With {.oObjDB = db}.ModifyAutoKatastasi()

        Assert.Equal(CInt(modEnums.KatastasiRandevou.Done), CInt(KatastasiOf(asks)))
        Assert.Equal(CInt(modEnums.KatastasiRandevou.Pending), CInt(KatastasiOf(doesNotAsk)))
        Assert.Equal(CInt(modEnums.KatastasiRandevou.Pending), CInt(KatastasiOf(notYet)))
        Assert.Equal(CInt(modEnums.KatastasiRandevou.NoArrive), CInt(KatastasiOf(noArrive)))
    End Sub

    <Fact>
    Public Sub AutoDeleteRemovesOnlyPastAppointmentsMarkedSo()
        ' The same pattern applies to deletion: marked and past, not marked, and marked but still
        ' ahead.
        Dim marked As Integer = AddAppointment(-2, modEnums.KatastasiRandevou.Note, False, True)
        Dim notMarked As Integer = AddAppointment(-2, modEnums.KatastasiRandevou.Note, False, False)
        Dim notYet As Integer = AddAppointment(2, modEnums.KatastasiRandevou.Note, False, True)

        Call New cAstheniRandevou With {.oObjDB = db}.DeleteAutoDelete()

        ' No row is left, so the status query gives Nothing.
        Assert.Null(KatastasiOf(marked))
        Assert.NotNull(KatastasiOf(notMarked))
        Assert.NotNull(KatastasiOf(notYet))
    End Sub
End Class
