Imports Xunit
Imports DataWrk
Imports MainWrk

''' <summary>The sums the account reports show.</summary>
Public Class cReportTests
    Private ReadOnly db As New cData(TestDb.Create("reports"))

    ''' <summary>A charge or payment of the patient on that date.</summary>
    Private Sub Add(ByVal Table As String, ByVal PatientID As Integer, ByVal Value As Double, ByVal OnDate As String)
        ' InvariantCulture keeps the decimal point in values such as 40.5, which a comma-decimal
        ' culture would write with a comma and so break the SQL. Every row gets ID 0 and HOST 1;
        ' only the patient, value and date differ between rows.
        db.ExecuteSQL(String.Format(Globalization.CultureInfo.InvariantCulture, "INSERT INTO {0} (ID, HOST, HOSTID, THEVALUE, TRANSACTIONDATE) VALUES (0, 1, {1}, {2}, '{3}')", Table, PatientID, Value, OnDate))
    End Sub

    <Fact>
    Public Sub InsuranceFundTotalsSumTheChargesAndPaymentsOfItsPatientsInThePeriod()
        db.ExecuteSQLArray({"INSERT INTO ASFALISTIKATAMEIA (ID, DESCRIPTION) VALUES (1, 'A')", "INSERT INTO ASFALISTIKATAMEIA (ID, DESCRIPTION) VALUES (2, 'B')",
                            "INSERT INTO ASTHENEIS (ID, ASFALISTIKOTAMEIOID) VALUES (1, 1)", "INSERT INTO ASTHENEIS (ID, ASFALISTIKOTAMEIOID) VALUES (2, 1)",
                            "INSERT INTO ASTHENEIS (ID, ASFALISTIKOTAMEIOID) VALUES (3, 2)"})
        ' Fund A has patients 1 and 2. Their in-period charges are 100 + 40.5 = 140.5 and their
        ' payments 30, so the balance is 140.5 - 30 = 110.5. Patient 1's charge of 999 is dated
        ' after the period and must not be counted.
        Add("CHARGES", 1, 100, "2025-03-01") : Add("CHARGES", 2, 40.5, "2025-03-10") : Add("PAYMENTS", 2, 30, "2025-03-11")
        Add("CHARGES", 3, 70, "2025-03-05") : Add("CHARGES", 1, 999, "2025-05-01")
        Dim Ds As New ReportAsfalistikaTameiaSynollaDataset

        Call New cReportAsfalistikaTameiaSynolla(db).GetAsfalistikaTameiaSynolla(New Date(2025, 3, 1), New Date(2025, 3, 31), Ds)

        ' Each report row is keyed by fund description, with charges, payments and balance in that
        ' order.
        Dim Rows = Ds.AsfalistikaTameiaSynolla.AsEnumerable.ToDictionary(Function(r) CStr(r("DESCRIPTION")), Function(r) {CDbl(r("SUMXREWSEIS")), CDbl(r("SUMPLIRWMES")), CDbl(r("BALANCE"))})
        Assert.Equal({140.5, 30, 110.5}, Rows("A"))
        ' Fund B has only patient 3, with 70 charged and nothing paid. Its payments read 0 and its
        ' balance equals its charges.
        Assert.Equal({70.0, 0, 70}, Rows("B"))
    End Sub

    <Fact>
    Public Sub PatientChargesAndPaymentsSumHisRecordsInThePeriod()
        db.ExecuteSQLArray({"INSERT INTO ASTHENEIS (ID, ONOMA) VALUES (1, 'A')", "INSERT INTO ASTHENEIS (ID, ONOMA) VALUES (2, 'B')"})
        Add("CHARGES", 1, 50, "2025-01-10") : Add("CHARGES", 1, 30, "2025-02-10") : Add("PAYMENTS", 1, 20, "2025-02-11")
        ' Patient 1 has 50 + 30 = 80 charged and 20 paid within the year, so the balance is 60.
        ' His 999 charge lies just before the year and patient 2's 500 belongs to another patient;
        ' neither is counted.
        Add("CHARGES", 2, 500, "2025-01-10") : Add("CHARGES", 1, 999, "2024-12-31")
        Dim Ds As New ReportAstheneisXrewseisPlirwmesDataset

        ' Asks for patient 1 only, over the whole year, with the filter taking both charges and
        ' payments. The result must be a single row.
        Call New cReportAstheneisXrewseisPlirwmes(db).FillAsthenisXrewseisPlirwmesDataset(1, New Date(2025, 1, 1), New Date(2025, 12, 31), Ds, modEnums.LogariasmoiFilter.Both)

        Dim Row As DataRow = Ds.ReportAstheneisXrewseisPlirwmes.Rows.Cast(Of DataRow).Single
        Assert.Equal({80.0, 20, 60}, {CDbl(Row("SUMXREWSEIS")), CDbl(Row("SUMPLIRWMES")), CDbl(Row("BALANCE"))})
    End Sub
End Class
