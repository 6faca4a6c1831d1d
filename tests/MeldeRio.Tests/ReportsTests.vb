Imports Xunit
Imports FirebirdSql.Data.FirebirdClient
Imports MeldeRio
Imports MainWrk

''' <summary>The reports R1-R6 and the two statistics, on a database with known rows.</summary>
Public Class ReportsTests
    ''' <summary>Next week's Monday, as the next-week report takes it.</summary>
    Private Shared ReadOnly NextMonday As Date = Today.AddDays(7 - (Today.DayOfWeek + 6) Mod 7)

    ''' <summary>Inserts a row, its values as parameters, given as column, value pairs.</summary>
    Private Shared Sub Insert(ByVal Table As String, ByVal ParamArray ColumnsValues() As Object)
        ' ColumnsValues holds pairs in this order: even indexes are column names and odd indexes
        ' are their values. An odd count throws on the last missing value.
        Dim Cols As New List(Of String)
        Dim p As New List(Of IDbDataParameter)
        For i As Integer = 0 To ColumnsValues.Length - 1 Step 2
            Cols.Add(CStr(ColumnsValues(i)))
            ' Each parameter is named "@" plus its column, matching the VALUES list built below.
            p.Add(New FbParameter("@" & CStr(ColumnsValues(i)), ColumnsValues(i + 1)))
        Next
        ' Column names go in double quotes, which makes Firebird take them exactly as written, so
        ' callers pass them in upper case. The table name is inserted as it stands.
        PubObjDB.ExecuteSQL("INSERT INTO " & Table & " (""" & String.Join(""", """, Cols) & """) VALUES (@" & String.Join(", @", Cols) & ")", p)
    End Sub

    ''' <summary>
    ''' Two funds and two patients; Papas (IKA) owes 150 and paid 30 in 2020, Dima (OGA) owes and
    ''' paid 80; appointments in March 2020, this Sunday, next week (Monday and Sunday) and after it.
    ''' </summary>
    Friend Shared Sub InsertRows()
        ' Explicit IDs let the tests and the reports refer to these rows by number.
        Insert("ASFALISTIKATAMEIA", "ID", 1, "DESCRIPTION", "IKA")
        Insert("ASFALISTIKATAMEIA", "ID", 2, "DESCRIPTION", "OGA")
        Insert("ASTHENEIS", "ID", 1, "ONOMA", "Nikos", "EPONIMO", "Papas", "TIL1", "2101234567", "ASFALISTIKOTAMEIOID", 1)
        Insert("ASTHENEIS", "ID", 2, "ONOMA", "Eleni", "EPONIMO", "Dima", "ASFALISTIKOTAMEIOID", 2)
        ' Patient 1's charges are 100 + 50 = 150 against a 30 payment; patient 2 has an 80 charge
        ' and an 80 payment.
        Insert("CHARGES", "ID", 1, "HOST", 1, "HOSTID", 1, "TRANSACTIONDATE", #3/10/2020 10:00:00 AM#, "THEVALUE", 100)
        Insert("CHARGES", "ID", 2, "HOST", 1, "HOSTID", 1, "TRANSACTIONDATE", #4/2/2020#, "THEVALUE", 50)
        Insert("CHARGES", "ID", 3, "HOST", 1, "HOSTID", 2, "TRANSACTIONDATE", #3/15/2020#, "THEVALUE", 80)
        Insert("PAYMENTS", "ID", 1, "HOST", 1, "HOSTID", 1, "TRANSACTIONDATE", #3/20/2020#, "THEVALUE", 30)
        Insert("PAYMENTS", "ID", 2, "HOST", 1, "HOSTID", 2, "TRANSACTIONDATE", #4/1/2020 5:00:00 PM#, "THEVALUE", 80)
        Insert("TREATMENTWORKS", "ID", 1, "DESCRIPTION", "Filling", "PRICE", 100)
        Insert("PATIENTTREATMENT", "ID", 1, "PATIENTID", 1, "TOOTHNUMBER", 16, "TREATMENTWORK", 1, "PRICE", 100, "DATEADDED", #3/10/2020#, "TREATMENTCATEGORY", 1)
        Insert("APPOINTMENT_LABELS", "ID", 1, "NAME", "Urgent", "COLOR", 255)
        Insert("APPOINTMENT_LABELS", "ID", 2, "NAME", "Checkup", "COLOR", 65280)
        Insert("ASTHENWNRANDEVOU", "ID", 1, "ENARKSI", #3/10/2020 10:00:00 AM#, "IDASTHENI", 1, "KATASTASI", 1, "LABELID", 1)
        Insert("ASTHENWNRANDEVOU", "ID", 2, "ENARKSI", #3/12/2020 11:00:00 AM#, "IDASTHENI", 2, "KATASTASI", 2, "LABELID", 2)
        ' NextMonday minus 12 hours is noon on this Sunday, just before next week starts.
        Insert("ASTHENWNRANDEVOU", "ID", 3, "ENARKSI", NextMonday.AddHours(-12), "IDASTHENI", 2, "KATASTASI", 0, "LABELID", 1)
        Insert("ASTHENWNRANDEVOU", "ID", 4, "ENARKSI", NextMonday.AddHours(10), "IDASTHENI", 1, "KATASTASI", 0, "LABELID", 2)
        ' This is 18:00 on next week's Sunday, the last day of the week, and the row below is the
        ' Monday after it; both sit at the edges of the R4 range.
        Insert("ASTHENWNRANDEVOU", "ID", 5, "ENARKSI", NextMonday.AddDays(6).AddHours(18), "IDASTHENI", 2, "KATASTASI", 0, "LABELID", 1)
        Insert("ASTHENWNRANDEVOU", "ID", 6, "ENARKSI", NextMonday.AddDays(7).AddHours(9), "IDASTHENI", 1, "KATASTASI", 0, "LABELID", 1)
    End Sub

    Private Shared Sub Start(ByVal Name As String)
        ' The rows go in before the main window is shown, so every form it opens finds them.
        StartProgram(Name)
        InsertRows()
        PubFrmMain.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Opens the menu item's form and returns it, the main window's active child.</summary>
    Private Shared Function OpenFromMenu(ByVal Item As DevExpress.XtraBars.BarItem) As Form
        ' menuClick runs the item by name, and DoEvents lets the form open and load before
        ' ActiveMdiChild is read.
        PubFrmMain.menuClick(Item.Name)
        Application.DoEvents()
        Return PubFrmMain.ActiveMdiChild
    End Function

    <Fact>
    Public Sub R1ShowsThePatientsChargesPaymentsAndBalance()
        Start("rep_r1")
        Try
            Dim Ds As New ReportAstheneisXrewseisPlirwmesDataset
            ' For patient 1 this gives 150 in charges, 30 in payments and a balance of 150 - 30 =
            ' 120.
            Call New cReportAstheneisXrewseisPlirwmes(PubObjDB).FillAsthenisXrewseisPlirwmesDataset(1, Date.MinValue, Date.MaxValue, Ds, modEnums.LogariasmoiFilter.Both)
            Dim r As DataRow = Ds.ReportAstheneisXrewseisPlirwmes.Rows(0)
            Assert.Equal({150.0, 30.0, 120.0}, {CDbl(r("SUMXREWSEIS")), CDbl(r("SUMPLIRWMES")), CDbl(r("BALANCE"))})
            Dim t As DataTable = New cReportAsthenisLogTreat(PubObjDB).GetAsthenisLogTreat("1", Date.MinValue, Date.MaxValue, PubToothCollection, rm)
            Assert.Equal("Filling", CStr(t.Rows.Cast(Of DataRow).Single()("DESCRIPTION")))
        Finally
            ' Disposing the main window in Finally releases it and its children even when an
            ' assert fails.
            PubFrmMain.Dispose()
        End Try
    End Sub

    ''' <summary>The period's days count whole, whatever the time the date pickers hold.</summary>
    <Fact>
    Public Sub R2TotalsEachInsuranceFundsAccountsOfThePeriodsDays()
        Start("rep_r2")
        Try
            Dim Ds As New ReportAsfalistikaTameiaSynollaDataset
            ' With whole days from 10 March to 1 April, the 10 March 10:00 charge counts even
            ' though it is before 15:00. The 1 April 17:00 payment counts even though it is after
            ' 09:00, and the 2 April charge is left out. That gives IKA 100 30 70 and OGA 80 80 0.
            Call New cReportAsfalistikaTameiaSynolla(PubObjDB).GetAsfalistikaTameiaSynolla(#3/10/2020 3:00:00 PM#, #4/1/2020 9:00:00 AM#, Ds)
            Dim Totals = Ds.AsfalistikaTameiaSynolla.Rows.Cast(Of DataRow).Select(Function(r) String.Format("{0} {1} {2} {3}", r("DESCRIPTION"), r("SUMXREWSEIS"), r("SUMPLIRWMES"), r("BALANCE")))
            Assert.Equal({"IKA 100 30 70", "OGA 80 80 0"}, Totals)
            ' The range option chosen in the form is the one it opens with next time.
            Dim f As frmReportAsfalistikaTameiaSynolla = CType(OpenFromMenu(PubFrmMain.BarAnaforaAsfalistikwnTameiwnSynolla), frmReportAsfalistikaTameiaSynolla)
            ' The option is flipped from whatever the form opened with, so the test checks a real
            ' change whatever the stored setting was.
            Dim Period As Boolean = Not f.optPeriod.Checked
            f.optPeriod.Checked = Period
            f.optPliri.Checked = Not Period
            f.Close()
            Assert.Equal(Period, CType(OpenFromMenu(PubFrmMain.BarAnaforaAsfalistikwnTameiwnSynolla), frmReportAsfalistikaTameiaSynolla).optPeriod.Checked)
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub R4ListsTheAppointmentsOfNextWeekMondayToSunday()
        Start("rep_r4")
        Try
            Dim f As frmReportListAsthenwnRandevouX = CType(OpenFromMenu(PubFrmMain.BarAnaforaListAstheneisRandevou), frmReportListAsthenwnRandevouX)
            ' The range is the form's default dates, with PeriodEnd applied to the end date. Only
            ' appointments 4 (Monday 10:00) and 5 (Sunday 18:00) fall in it; this Sunday's noon
            ' and the Monday after are left out.
            Dim t As DataTable = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, f.dateApo.Value.Date, PeriodEnd(f.dateEws.Value), "", False)
            Assert.Equal({NextMonday.AddHours(10), NextMonday.AddDays(6).AddHours(18)}, t.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("ENARKSI"))))
            ' The first row is appointment 4, patient 1, named surname first.
            Assert.Equal("Papas Nikos", CStr(t.Rows(0)("ASTHENIS")))
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub R5GroupsTheAppointmentsByLabel()
        Start("rep_r5")
        Try
            Dim t As DataTable = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, Date.MinValue, Date.MaxValue, "", True)
            ' Grouping sorts by label: Checkup has appointments 2 and 4, and Urgent has 1, 3, 5
            ' and 6. The first row is appointment 2, the earliest Checkup.
            Assert.Equal({"Checkup", "Checkup", "Urgent", "Urgent", "Urgent", "Urgent"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("LABEL"))))
            Assert.Equal(#3/12/2020 11:00:00 AM#, CDate(t.Rows(0)("ENARKSI")))
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub R6ListsOnlyThePatientsAppointmentsInTimeOrder()
        Start("rep_r6")
        Try
            Dim t As DataTable = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, Date.MinValue, Date.MaxValue, "1", False)
            ' Filtering on patient "1" leaves appointments 1, 4 and 6, in time order.
            Assert.Equal({#3/10/2020 10:00:00 AM#, NextMonday.AddHours(10), NextMonday.AddDays(7).AddHours(9)}, t.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("ENARKSI"))))
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AppointmentStatisticsCountAYearsMonths()
        Start("rep_s1")
        Try
            Dim f As frmStatistikaRandevou = CType(OpenFromMenu(PubFrmMain.BarStatistika_Randevou_Asthenwn), frmStatistikaRandevou)
            f.cboYear.SelectedItem = 2020
            ' Rows(2) is taken as March, the third month row. March 2020 has appointments 1 and 2,
            ' with statuses 1 and 2 for two different patients, which gives 2, 1, 1 and 2.
            Dim March As DataRow = CType(f.GridStatistics.DataSource, DataTable).Rows(2)
            Assert.Equal({2.0, 1.0, 1.0, 2.0}, {"RANDEVOU", "OLOKLIROMENA", "DEN_ILTHAN", "ASTHENEIS"}.Select(Function(c) CDbl(March(c))))
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AccountStatisticsSumAYearsMonths()
        Start("rep_s2")
        Try
            Dim f As frmStatistikaLogariasmwn = CType(OpenFromMenu(PubFrmMain.BarStatistika_Logariasmwn_Asthenwn), frmStatistikaLogariasmwn)
            f.cboYear.SelectedItem = 2020
            Dim t As DataTable = CType(f.GridStatistics.DataSource, DataTable)
            ' Rows 2 and 3 are March and April. March has 100 + 80 = 180 charged, 30 paid and 150
            ' left; April has 50 charged, 80 paid and -30 left.
            Assert.Equal({180.0, 30.0, 150.0, 50.0, 80.0, -30.0}, {t.Rows(2), t.Rows(3)}.SelectMany(Function(r) {CDbl(r("XREWSEIS")), CDbl(r("PLIRWMES")), CDbl(r("YPOLOIPO"))}))
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub
End Class
