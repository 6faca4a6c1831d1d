Imports Xunit
Imports FirebirdSql.Data.FirebirdClient
Imports MainWrk
Imports MainWrk.dsContactsTableAdapters
Imports MainWrk.dsAppointmentsTableAdapters
Imports MainWrk.dsEsodaEksodaTableAdapters

''' <summary>The TableAdapters against a database made from schema.sql.</summary>
Public Class TableAdapterTests

    <Fact>
    Public Sub ContactsAreInsertedReadChangedAndDeleted()
        ' Each test makes a new database, so Fill starts from an empty table.
        Dim adapter As New CONTACTS_Firebird_TableAdapter
        adapter.Connection = New FbConnection(TestDb.Create("contacts"))
        Dim ds As New dsContacts
        Dim row As DataRow = ds.CONTACTS.NewRow()
        row("LASTNAME") = "Papadopoulos"
        row("FIRSTNAME") = "Nikos"
        row("BIRTHDATE") = New Date(1970, 5, 3)
        ds.CONTACTS.Rows.Add(row)
        ' Update sends the added row as an INSERT, and the ID the database assigns is written back
        ' into the same row.
        adapter.Update(ds.CONTACTS)
        Assert.True(CInt(row("ID")) > 0)

        Dim read As New dsContacts
        adapter.Fill(read.CONTACTS)
        Assert.Equal(1, read.CONTACTS.Count)
        ' The reread row carries the same ID, which shows the key was stored in the database and
        ' not only set locally.
        Assert.Equal(row("ID"), read.CONTACTS(0)("ID"))
        Assert.Equal("Papadopoulos", read.CONTACTS(0)("LASTNAME"))
        Assert.Equal(New Date(1970, 5, 3), read.CONTACTS(0)("BIRTHDATE"))

        read.CONTACTS(0)("CITY") = "Patra"
        ' Only CITY changed, and Update reports one row affected.
        Assert.Equal(1, adapter.Update(read.CONTACTS))
        adapter.Fill(read.CONTACTS)
        Assert.Equal("Patra", read.CONTACTS(0)("CITY"))

        ' Delete only marks the row; the DELETE reaches the database at the next Update.
        read.CONTACTS(0).Delete()
        Assert.Equal(1, adapter.Update(read.CONTACTS))
        adapter.Fill(read.CONTACTS)
        Assert.Equal(0, read.CONTACTS.Count)
    End Sub

    ''' <summary>The appointment book's path: a new scheduler row gets its ID from the database.</summary>
    <Fact>
    Public Sub AppointmentBookRowsAreInsertedReadWithThePatientChangedAndDeleted()
        Dim cs As String = TestDb.Create("appointments")
        ' The patient is inserted directly first so that the appointment can point to ID 7 and be
        ' read back with the patient's name.
        Using cn As New FbConnection(cs)
            cn.Open()
            Call New FbCommand("INSERT INTO ASTHENEIS (ID, ONOMA, EPONIMO) VALUES (7, 'Maria', 'Georgiou')", cn).ExecuteNonQuery()
        End Using
        Dim adapter As New APPOINTMENTS_FIREBIRD_TableAdapter
        adapter.Connection = New FbConnection(cs)
        Dim ds As New dsAppointments
        Dim row As DataRow = ds.APPOINTMENTS_FIREBIRD.NewRow()
        row("ENARKSI") = New Date(2026, 3, 2, 10, 0, 0)
        row("LIKSI") = New Date(2026, 3, 2, 10, 30, 0)
        row("SIMIOSEIS") = "Check-up"
        row("IDASTHENI") = 7
        ' KATASTASI is given as an Integer here, while the plain adapter below reads it back as a
        ' Short.
        row("KATASTASI") = CInt(modEnums.KatastasiRandevou.Pending)
        row("AUTODELETE") = False
        row("AUTOKATASTASI") = True
        ds.APPOINTMENTS_FIREBIRD.Rows.Add(row)
        adapter.Update(ds.APPOINTMENTS_FIREBIRD)
        ' ID is read through the typed row after Update, once the database has assigned it.
        Dim id As Integer = DirectCast(row, dsAppointments.APPOINTMENTS_FIREBIRDRow).ID
        Assert.True(id > 0)

        Dim read As New dsAppointments
        adapter.Fill(read.APPOINTMENTS_FIREBIRD)
        Assert.Equal(1, read.APPOINTMENTS_FIREBIRD.Count)
        Assert.Equal(id, read.APPOINTMENTS_FIREBIRD(0).ID)
        ' ONOMA is never set on the new row; it comes back from patient 7 in ASTHENEIS.
        Assert.Equal("Maria", read.APPOINTMENTS_FIREBIRD(0)("ONOMA"))
        Assert.Equal(True, read.APPOINTMENTS_FIREBIRD(0)("AUTOKATASTASI"))

        read.APPOINTMENTS_FIREBIRD(0)("KATASTASI") = CInt(modEnums.KatastasiRandevou.Done)
        adapter.Update(read.APPOINTMENTS_FIREBIRD)
        Dim stored As New dsAppointments
        ' A second adapter over ASTHENWNRANDEVOU shows what the appointment adapter actually
        ' stored.
        Dim plain As New ASTHENWNRANDEVOUTableAdapter
        plain.Connection = New FbConnection(cs)
        plain.Fill(stored.ASTHENWNRANDEVOU)
        Assert.Equal(CShort(modEnums.KatastasiRandevou.Done), stored.ASTHENWNRANDEVOU(0)("KATASTASI"))

        read.APPOINTMENTS_FIREBIRD(0).Delete()
        adapter.Update(read.APPOINTMENTS_FIREBIRD)
        ' A count of 0 after refilling the same table shows that the row is gone from the database
        ' and that the table was cleared before filling.
        plain.Fill(stored.ASTHENWNRANDEVOU)
        Assert.Equal(0, stored.ASTHENWNRANDEVOU.Count)
    End Sub

    <Fact>
    Public Sub AppointmentsAreInsertedReadChangedAndDeletedByTheirOwnAdapter()
        Dim adapter As New ASTHENWNRANDEVOUTableAdapter
        adapter.Connection = New FbConnection(TestDb.Create("appointments"))
        ' Insert writes straight to the database from positional column values, with no DataTable
        ' involved.
        adapter.Insert(0, New Date(2026, 4, 1, 9, 0, 0), New Date(2026, 4, 1, 9, 45, 0), "Filling", 3, 0, 1, 0, Nothing, Nothing, Nothing)

        Dim ds As New dsAppointments
        adapter.Fill(ds.ASTHENWNRANDEVOU)
        Assert.Equal(1, ds.ASTHENWNRANDEVOU.Count)
        Assert.Equal("Filling", ds.ASTHENWNRANDEVOU(0)("SIMIOSEIS"))
        ' AUTODELETE comes back from this table as Decimal 1, not as the Boolean used for
        ' APPOINTMENTS_FIREBIRD.
        Assert.Equal(1D, ds.ASTHENWNRANDEVOU(0)("AUTODELETE"))

        ds.ASTHENWNRANDEVOU(0)("LIKSI") = New Date(2026, 4, 1, 10, 0, 0)
        ' The end moves from 9:45 to 10:00, and Update reports one row.
        Assert.Equal(1, adapter.Update(ds.ASTHENWNRANDEVOU))
        adapter.Fill(ds.ASTHENWNRANDEVOU)
        Assert.Equal(New Date(2026, 4, 1, 10, 0, 0), ds.ASTHENWNRANDEVOU(0)("LIKSI"))

        ds.ASTHENWNRANDEVOU(0).Delete()
        Assert.Equal(1, adapter.Update(ds.ASTHENWNRANDEVOU))
        adapter.Fill(ds.ASTHENWNRANDEVOU)
        Assert.Equal(0, ds.ASTHENWNRANDEVOU.Count)
    End Sub

    <Fact>
    Public Sub TotalsAddUpTheIncomeAndExpensesInserted()
        Dim cs As String = TestDb.Create("esodaeksoda")
        Dim entries As New ESODA_EKSODA_Firebird_TableAdapter
        entries.Connection = New FbConnection(cs)
        Dim ds As New dsEsodaEksoda
        ' Two incomes of 120.50 and 79.50 and one expense of 45, all on the same date and
        ' category.
        For Each amounts As Double() In {New Double() {120.5, 0}, New Double() {79.5, 0}, New Double() {0, 45}}
            Dim row As DataRow = ds.ESODA_EKSODA.NewRow()
            row("TRANSACTION_DATE") = New Date(2026, 2, 10)
            row("CATEGORY") = 1
            row("ESODA_AMOUNT") = amounts(0)
            row("EKSODA_AMOUNT") = amounts(1)
            ds.ESODA_EKSODA.Rows.Add(row)
        Next
        ' One Update inserts all three rows.
        entries.Update(ds.ESODA_EKSODA)

        Dim totals As New ESODA_EKSODA_TOTALS_Firebird_TableAdapter
        totals.Connection = New FbConnection(cs)
        ' The totals adapter fills its own table in the same dataset, and summing its columns
        ' gives 120.5 + 79.5 = 200 income and 45 expense.
        totals.Fill(ds.ESODA_EKSODA_TOTALS)
        Assert.Equal(200.0, CDbl(ds.ESODA_EKSODA_TOTALS.Compute("SUM(ESODA_AMOUNT)", "")))
        Assert.Equal(45.0, CDbl(ds.ESODA_EKSODA_TOTALS.Compute("SUM(EKSODA_AMOUNT)", "")))
    End Sub
End Class
