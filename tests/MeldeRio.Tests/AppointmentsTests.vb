Imports Xunit
Imports MeldeRio
Imports MainWrk
Imports DevExpress.XtraScheduler

''' <summary>The appointment book, its labels, the automatic status and the recalls, as the main window opens them.</summary>
Public Class AppointmentsTests
    ''' <summary>Pumps messages until the condition holds (or 20 seconds pass).</summary>
    Private Shared Sub WaitFor(ByVal Condition As Func(Of Boolean))
        ' The loop pumps at least once before it tests Condition. It gives up after 20 seconds
        ' without saying which happened, so a timeout shows only through the asserts that follow.
        Dim Limit As Date = Now.AddSeconds(20)
        Do
            ' DoEvents lets timer ticks and background-load completions of the forms run on this
            ' thread, which is what the conditions wait for.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until Condition() OrElse Now > Limit
        ' One more pump handles messages posted just as the condition became true.
        Application.DoEvents()
    End Sub

    ''' <summary>Starts the program (the book opens with it), shows the main window and adds patient 1 (recall after RemindDays days).</summary>
    Private Shared Sub Start(ByVal Name As String, Optional ByVal RemindDays As Integer = 30)
        ' After StartProgram, the PubFrmMain, PubObjDB and related globals belong to this test's
        ' program.
        StartProgram(Name)
        PubFrmMain.Show()
        ' The condition holds at once when no appointment book is open; otherwise the wait is for
        ' its first load to finish.
        WaitFor(Function() PubFrmAsthenisRandevou Is Nothing OrElse Not PubFrmAsthenisRandevou.CtlAppointments1.LoadingData)
        ' The patient is inserted only after that load, with REMIND 1 and the given number of
        ' recall days.
        PubObjDB.ExecuteSQL("INSERT INTO ASTHENEIS (ID, ONOMA, EPONIMO, REMIND, REMINDDAYS) VALUES (1, 'Nikos', 'Pappas', 1, " & RemindDays & ")")
    End Sub

    ''' <summary>Brings up the book as the Appointments menu does and waits for its data.</summary>
    Private Shared Function OpenBook() As ctlAppointments
        ' Once LoadAppointments returns, the book's control is reached through
        ' PubFrmAsthenisRandevou. Its data must finish loading before the test touches it.
        LoadAppointments(PubFrmMain, True, Date.Today)
        Dim ctl As ctlAppointments = PubFrmAsthenisRandevou.CtlAppointments1
        WaitFor(Function() Not ctl.LoadingData)
        Return ctl
    End Function

    <Fact>
    Public Sub AnAppointmentMadeInTheBookIsStoredWithItsPatientAndLabelAndDeletedGoes()
        Start("apptbook")
        Try
            PubObjDB.ExecuteSQL("INSERT INTO APPOINTMENT_LABELS (NAME, COLOR) VALUES ('Surgery', 255)")
            PubObjDB.ExecuteSQL("INSERT INTO PROVIDERS (ID, NAME, APPOINTMENTCOLOR, CHHIDE) VALUES (1, 'Dr Alpha', 16777215, 0)")
            ' APPOINTMENT_LABELS holds only the one label, so ExecuteScalar without a filter
            ' returns its ID.
            Dim LabelID As Integer = CInt(PubObjDB.ExecuteScalar("SELECT ID FROM APPOINTMENT_LABELS"))
            Dim ctl As ctlAppointments = OpenBook()
            ' The label and provider were inserted after the book opened, so the test reloads it
            ' and waits again before using it.
            ctl.ReloadShedulerData(False)
            WaitFor(Function() Not ctl.LoadingData)
            Dim oAsthenis As New cAsthenis(PubObjDB)
            oAsthenis.LipsiStixeiwn("1")
            ' Patient 1 becomes the book's chosen patient. The IDASTHENI assert shows the new
            ' appointment is stored for him.
            ctl.EpilegmenosAsthenis = oAsthenis

            Dim apt As New Appointment(Date.Today.AddHours(10), Date.Today.AddHours(11)) With {.Subject = "Cleaning"}
            ' Adding the appointment to the scheduler storage writes the ASTHENWNRANDEVOU row the
            ' asserts read. The label click then updates that row.
            ctl.SchedulerStorage1.Appointments.Add(apt)
            ' The label from the popup's label menu, the deletion from its delete item.
            ctl.SchedulerControl1.SelectedAppointments.Add(apt)
            ' The label item is found by its caption among the label submenu's links and clicked
            ' through the bar manager. It applies to the appointment selected just above.
            ctl.BarManager1.PerformClick(ctl.BarSubItemLabel.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink).First(Function(l) l.Item.Caption = "Surgery").Item)
            Dim Row As DataRow = PubObjDB.GetDataSet("SELECT IDASTHENI, LABELID FROM ASTHENWNRANDEVOU").Tables(0).Rows(0)
            Assert.Equal(1, CInt(Row("IDASTHENI")))
            Assert.Equal(LabelID, CInt(Row("LABELID")))
            ' The book groups by the provider; the appointment with none is shown (and printed) all the same.
            Assert.Equal(1, ctl.SchedulerStorage1.Resources.Count)
            ' The scheduler is printed through IPrintable. Its print table must hold one row
            ' although the appointment has no provider.
            Assert.Equal(1, CType(ctl.SchedulerControl1, DevExpress.XtraPrinting.IPrintable).GetPrintTable().Rows.Count)

            ' The deletion asks first; the answer is Yes.
            Dim Answer As New Timer With {.Interval = 300}
            AddHandler Answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms
                                            If f.Modal AndAlso f IsNot PubFrmMain Then f.DialogResult = DialogResult.Yes : Answer.Stop() : Exit For
                                        Next
                                    End Sub
            Answer.Start()
            ctl.BarManager1.PerformClick(ctl.BarButtonDiagrafiRandevou)
            ' The timer is disposed once the click returns, so it answers no later dialog.
            Answer.Dispose()
            Assert.Equal(0, CInt(PubObjDB.ExecuteScalar("SELECT COUNT(*) FROM ASTHENWNRANDEVOU")))
        Finally
            ' The main window is disposed in Finally, so a failing assert still leaves the next
            ' test to start its own program.
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ALabelAddedInTheLabelsListIsOfferedByTheBook()
        Start("apptlabels")
        Try
            LoadListAppointmentLabels(PubFrmMain)
            With PubFrmLstAppointmentLabels.CtlListAppointmentLabels
                ' The new label is typed into the grid's new row and committed with
                ' UpdateCurrentRow before the book is opened.
                .GridViewListAptLabels.AddNewRow()
                .GridViewListAptLabels.SetRowCellValue(.GridViewListAptLabels.FocusedRowHandle, .colNAME, "Implant")
                .GridViewListAptLabels.UpdateCurrentRow()
            End With
            Dim ctl As ctlAppointments = OpenBook()
            ' The book is opened only after the label was added, and its label submenu must list
            ' the new caption.
            Assert.Contains("Implant", ctl.BarSubItemLabel.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink).Select(Function(l) l.Item.Caption))
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub APastAppointmentMarkedForAutoStatusIsDoneAfterATick()
        Start("apptauto")
        Try
            ' The appointment ran from two hours ago to one hour ago, is Pending and has
            ' AUTOKATASTASI 1. FbParameter carries the start and end as date values.
            PubObjDB.ExecuteSQL("INSERT INTO ASTHENWNRANDEVOU (ENARKSI, LIKSI, IDASTHENI, KATASTASI, AUTOKATASTASI) VALUES (@S, @E, 1, @K, 1)",
                {New FirebirdSql.Data.FirebirdClient.FbParameter("@S", Now.AddHours(-2)), New FirebirdSql.Data.FirebirdClient.FbParameter("@E", Now.AddHours(-1)),
                 New FirebirdSql.Data.FirebirdClient.FbParameter("@K", CInt(modEnums.KatastasiRandevou.Pending))})
            ' Setting the interval to 100 ms makes the main window's appointment check run soon
            ' after it is enabled.
            PubFrmMain.CheckRandevouTimer.Interval = 100
            PubFrmMain.CheckRandevouTimer.Enabled = True
            ' The wait ends once the stored status reads Done. The following assert reads it
            ' again, so a timeout fails the test.
            WaitFor(Function() CInt(PubObjDB.ExecuteScalar("SELECT KATASTASI FROM ASTHENWNRANDEVOU")) = CInt(modEnums.KatastasiRandevou.Done))
            Assert.Equal(CInt(modEnums.KatastasiRandevou.Done), CInt(PubObjDB.ExecuteScalar("SELECT KATASTASI FROM ASTHENWNRANDEVOU")))
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub APatientPastHisRecallDaysIsDueAndMarkedRecalledLeaves()
        Start("recalls", 30)
        Try
            ' A visit marked Done 40 days ago is past the patient's 30 recall days, so he must
            ' appear as due.
            PubObjDB.ExecuteSQL("INSERT INTO ASTHENWNRANDEVOU (ENARKSI, LIKSI, IDASTHENI, KATASTASI) VALUES (@S, @E, 1, @K)",
                {New FirebirdSql.Data.FirebirdClient.FbParameter("@S", Now.AddDays(-40)), New FirebirdSql.Data.FirebirdClient.FbParameter("@E", Now.AddDays(-40).AddHours(1)),
                 New FirebirdSql.Data.FirebirdClient.FbParameter("@K", CInt(modEnums.KatastasiRandevou.Done))})
            PubFrmMain.EidopoiiseisClick(False)
            ' The recalls window opened by EidopoiiseisClick is reached through PubFrmRecalls.
            Dim ctl As ctlRecalls = PubFrmRecalls.CtlRecalls1
            WaitFor(Function() Not ctl.LoadingData)
            Assert.Equal(1, ctl.GridViewRecalls.RowCount)
            ' The one due row's ID column holds patient 1.
            Assert.Equal(1, CInt(ctl.GridViewRecalls.GetRowCellValue(0, ctl.colID)))

            ctl.GridViewRecalls.FocusedRowHandle = 0
            ' The focused row is marked recalled and the list reloads. After the wait, the patient
            ' must no longer be listed.
            ctl.btnRecalled.PerformClick()
            WaitFor(Function() Not ctl.LoadingData)
            Assert.Equal(0, ctl.GridViewRecalls.RowCount)
        Finally
            PubFrmMain.Dispose()
        End Try
    End Sub
End Class
