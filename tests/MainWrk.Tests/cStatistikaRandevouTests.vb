Imports Xunit
Imports DataWrk
Imports MainWrk

''' <summary>The appointment statistics of a year.</summary>
Public Class cStatistikaRandevouTests
    Private ReadOnly db As New cData(TestDb.Create("statistika"))

    <Fact>
    Public Sub AppointmentsAreCountedByMonthOfTheYearAsked()
        ' Three appointments fall in the asked year: two in January (one late on its last evening)
        ' and one at the first minute of March. The rows of the year before and the year after
        ' test both ends of the year.
        db.ExecuteSQLArray({"INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, IDASTHENI, KATASTASI) VALUES (0, '2025-01-05 10:00', 1, 1)",
                            "INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, IDASTHENI, KATASTASI) VALUES (0, '2025-01-31 23:30', 1, 0)",
                            "INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, IDASTHENI, KATASTASI) VALUES (0, '2025-03-01 00:00', 2, 2)",
                            "INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, IDASTHENI, KATASTASI) VALUES (0, '2024-01-10 09:00', 3, 1)",
                            "INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, IDASTHENI, KATASTASI) VALUES (0, '2026-01-01 00:00', 3, 1)"})
        Dim Statistika As New cStatistikaRandevou(db)

        ' The table is expected to hold one row per month, January first, twelve in all.
        Dim t As DataTable = Statistika.GetStatistika(2025)

        ' The earliest appointment is in the year before, returned as a string.
        Assert.Equal("2024", Statistika.GetYearOfFirstRandevou)
        ' January counts its two appointments, March its one, and every other month 0.
        Assert.Equal({2.0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0}, t.AsEnumerable.Select(Function(r) CDbl(r("RANDEVOU"))))
        ' January's two appointments belong to one patient, so ASTHENEIS is 1, and one of them has
        ' KATASTASI 1 and counts as completed. March's appointment has KATASTASI 2 and is counted
        ' under DEN_ILTHAN, not as completed.
        Assert.Equal({1.0, 1, 0, 1}, {CDbl(t.Rows(0)("OLOKLIROMENA")), CDbl(t.Rows(0)("ASTHENEIS")), CDbl(t.Rows(2)("OLOKLIROMENA")), CDbl(t.Rows(2)("DEN_ILTHAN"))})
    End Sub
End Class
