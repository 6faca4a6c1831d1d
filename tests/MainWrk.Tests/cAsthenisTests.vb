Imports Xunit
Imports DataWrk
Imports MainWrk

Public Class cAsthenisTests
    Private ReadOnly db As New cData(TestDb.Create("asthenis"))

    ''' <summary>A patient with one record of each kind that is his.</summary>
    Private Sub AddPatientWithRecords(ByVal ID As Integer)
        ' All seven inserts run in one call; the child rows point to the patient through
        ' IDASTHENI, HOSTID or PATIENTID, and each child is sent with ID 0.
        db.ExecuteSQLArray({
            String.Format("INSERT INTO ASTHENEIS (ID, ONOMA) VALUES ({0}, 'P{0}')", ID),
            String.Format("INSERT INTO ASTHENWNRANDEVOU (ID, ENARKSI, IDASTHENI) VALUES (0, CURRENT_TIMESTAMP, {0})", ID),
            String.Format("INSERT INTO RECALLS (ID, HOST, HOSTID) VALUES (0, 1, {0})", ID),
            String.Format("INSERT INTO CHARGES (ID, HOST, HOSTID, THEVALUE) VALUES (0, 1, {0}, 50)", ID),
            String.Format("INSERT INTO PAYMENTS (ID, HOST, HOSTID, THEVALUE) VALUES (0, 1, {0}, 20)", ID),
            String.Format("INSERT INTO PATIENTTREATMENT (ID, PATIENTID) VALUES (0, {0})", ID),
            String.Format("INSERT INTO DOCUMENTS (ID, PATIENTID, DOCUMENTTYPE, DATEADDED) VALUES (0, {0}, 1, CURRENT_TIMESTAMP)", ID)})
    End Sub

    Private Function RecordsOf(ByVal ID As Integer) As Integer
        ' Adds seven counts over the tables the helper fills; RDB$DATABASE is Firebird's one-row
        ' system table, so the query returns a single value.
        Return CInt(db.ExecuteScalar(String.Format(
            "SELECT (SELECT COUNT(*) FROM ASTHENEIS WHERE ID = {0}) + (SELECT COUNT(*) FROM ASTHENWNRANDEVOU WHERE IDASTHENI = {0}) + " &
            "(SELECT COUNT(*) FROM RECALLS WHERE HOSTID = {0}) + (SELECT COUNT(*) FROM CHARGES WHERE HOSTID = {0}) + " &
            "(SELECT COUNT(*) FROM PAYMENTS WHERE HOSTID = {0}) + (SELECT COUNT(*) FROM PATIENTTREATMENT WHERE PATIENTID = {0}) + " &
            "(SELECT COUNT(*) FROM DOCUMENTS WHERE PATIENTID = {0}) FROM RDB$DATABASE", ID)))
    End Function

    <Fact>
    Public Sub DeletingAPatientRemovesWhatIsHisAndNothingElse()
        ' Both patients get identical sets, so a delete that ignored the ID would show up in
        ' patient 2's count.
        AddPatientWithRecords(1)
        AddPatientWithRecords(2)

        Call New cAsthenis(db).DiagrafiAstheniKaiSxetikwnEgrafwn("1")

        Assert.Equal(0, RecordsOf(1))
        ' Patient 2 keeps all seven records, one in each table.
        Assert.Equal(7, RecordsOf(2))
    End Sub

    <Fact>
    Public Sub HasRelatedInvoiceGivesTheLatestInvoiceDateOrNothing()
        ' Patient 1 has invoices dated 10 January and 20 February 2026, and patient 2 has none.
        db.ExecuteSQLArray({"INSERT INTO ASTHENEIS (ID) VALUES (1)", "INSERT INTO ASTHENEIS (ID) VALUES (2)",
                            "INSERT INTO INVOICES (ID, STATUS, PATIENT_ID, ISSUE_DATE) VALUES (0, 3, 1, '2026-01-10')",
                            "INSERT INTO INVOICES (ID, STATUS, PATIENT_ID, ISSUE_DATE) VALUES (0, 3, 1, '2026-02-20')"})

        ' The later of the two dates comes back as a nullable Date, and a patient with no invoice
        ' gives Nothing.
        Assert.Equal(New Date?(New Date(2026, 2, 20)), cAsthenis.HasRelatedInvoice("1", db))
        Assert.Null(cAsthenis.HasRelatedInvoice("2", db))
    End Sub
End Class
