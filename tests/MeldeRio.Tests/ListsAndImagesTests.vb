Imports Xunit
Imports MeldeRio
Imports MainWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>Images and scanner, the lists of services, suppliers, medicines and funds, export, mail merge and Google sync, from the main window.</summary>
Public Class ListsAndImagesTests

    ''' <summary>Runs the message loop until Done holds or the seconds pass; returns Done.</summary>
    Private Shared Function WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 20) As Boolean
        ' Done is tested before each pump, so a condition that already holds returns at once. The
        ' last evaluation is returned, so callers can wrap the call in Assert.True.
        Dim dEnd As Date = Now.AddSeconds(Seconds)
        While Not Done() AndAlso Now < dEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return Done()
    End Function

    ''' <summary>Answers the message boxes and dialogs opened by Open as the user would: OK, or Save in a save dialog.</summary>
    Private Shared Sub AnswerDialog(ByVal Open As Action)
        Dim tmr As New Timer With {.Interval = 200}
        ' Forms open before Open runs are captured here. The timer only ever touches forms opened
        ' after this point.
        Dim Before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList
        AddHandler tmr.Tick, Sub()
                                 ' ToList copies the new forms first, because clicking Save or
                                 ' setting DialogResult can close a form and change OpenForms
                                 ' during the loop.
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).Except(Before).ToList
                                     ' A save dialog takes its Save button, so that it keeps the file name it shows.
                                     Dim btnSave As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Save")
                                     ' A new form with a button captioned Save is treated as the
                                     ' save dialog. Any other new form is answered OK only when it
                                     ' is modal.
                                     If btnSave IsNot Nothing Then
                                         btnSave.PerformClick()
                                     ElseIf f.Modal Then
                                         f.DialogResult = DialogResult.OK
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            ' Open runs on this thread and blocks while its dialogs are modal. The timer's ticks
            ' still arrive through the modal message loop.
            Open()
        Finally
            ' The timer is disposed in Finally, so it stops answering once Open returns or throws.
            tmr.Dispose()
        End Try
    End Sub

    Private Shared Function NewPatient(ByVal Onoma As String, ByVal Eponimo As String) As cAsthenis
        Dim oAsthenis As New cAsthenis(PubObjDB) With {.Onoma = Onoma, .Eponimo = Eponimo}
        ' ApothikefsiStoixeiwn stores the patient. The returned object's ID is what the tests
        ' compare with stored rows.
        oAsthenis.ApothikefsiStoixeiwn()
        Return oAsthenis
    End Function

    <Fact>
    Public Sub AScannedPageBecomesADocumentOfTheChosenPatient()
        StartProgram("images")
        Dim oAsthenis As cAsthenis = NewPatient("Eleni", "Scanou")
        PubFrmMain.Show()
        ' menuClick is called with the bar item's Name, as the main window's menu would pass it.
        PubFrmMain.menuClick(PubFrmMain.BarImagesAndScan.Name)
        Dim ctl As ctlImageScanAndBrowse = PubFrmImgAndScan.CtlImageScanAndBrowse1
        ' The image window's loading is waited for before the patient is set, and again after, so
        ' the insert starts from an idle control.
        WaitFor(Function() Not ctl.BackgroundWorkerImgLoad.IsBusy)
        ctl.EpilegmenosAsthenis(modEnums.Source.ctlImageScanAndBrowse) = oAsthenis
        WaitFor(Function() Not ctl.BackgroundWorkerImgLoad.IsBusy)
        ctl.BarBtnInsertDocument.PerformClick()
        ' The document is added in the background. The check waits for exactly one listed item and
        ' an idle BackgroundWorkerFileAdd, and fails if that takes longer than the wait.
        Assert.True(WaitFor(Function() ctl.ListViewImages.Items.Count = 1 AndAlso Not ctl.BackgroundWorkerFileAdd.IsBusy))
        Dim t As DataTable = PubObjDB.GetDataSet("SELECT PATIENTID, ISIMAGE FROM DOCUMENTS").Tables(0)
        Assert.Equal(1, t.Rows.Count)
        ' PATIENTID is read as a string to compare with the cAsthenis ID string.
        Assert.Equal(oAsthenis.ID, CStr(t.Rows(0)("PATIENTID")))
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub AServiceASupplierWithAPaymentAMedicineAndAFundAreAddedAndListed()
        StartProgram("lists")
        PubFrmMain.Show()
        ' Service: typed into the grid's row for a new one, cell by cell, and saved; fund: a row added and saved.
        PubFrmMain.menuClick(PubFrmMain.BarOdontiatrikesErgasies.Name)
        Dim gWorks As DataGridView = PubFrmLstTreatmentWorks.GridList
        ' The grid's last row is its new row. Making a cell current there and setting its value
        ' types into it as the user would, one cell at a time.
        gWorks.CurrentCell = gWorks.Rows(gWorks.Rows.Count - 1).Cells("DESCRIPTION")
        gWorks.CurrentCell.Value = "Filling"
        gWorks.CurrentCell = gWorks.CurrentRow.Cells("PRICE")
        gWorks.CurrentCell.Value = 40
        PubFrmLstTreatmentWorks.btnSave.PerformClick()
        PubFrmMain.menuClick(PubFrmMain.BarAsfalistikoiForeis.Name)
        Dim tFunds As DataTable = CType(PubFrmLstAsfalistikaTameia.GridList.DataSource, DataTable)
        ' The fund row is added straight to the bound DataTable. Its first column is left null, so
        ' the saved ID comes from the database.
        tFunds.Rows.Add(DBNull.Value, "IKA")
        PubFrmLstAsfalistikaTameia.btnSave.PerformClick()
        ' Supplier, then a payment to him below the list; the income/expenses book opens him with it.
        PubFrmMain.menuClick(PubFrmMain.BarPromitheftes.Name)
        Dim tSuppliers As DataTable = CType(PubFrmLstPromitheftes.GridList.DataSource, DataTable)
        tSuppliers.Rows.Add(DBNull.Value, "Dental Supplies")
        PubFrmLstPromitheftes.btnSave.PerformClick()
        ' Only the one supplier exists, so the unfiltered scalar returns his ID.
        Dim sSupplierID As String = CStr(PubObjDB.ExecuteScalar("SELECT ID FROM PROMITHEFTES"))
        Dim tPayments As DataTable = CType(PubFrmLstPromitheftes.GridPayments.DataSource, DataTable)
        ' NewRow.ItemArray supplies a fresh row's defaults. Rows.Add returns the added row, whose
        ' POSO is then set to 120 before Save.
        tPayments.Rows.Add(tPayments.NewRow.ItemArray).Item("POSO") = 120
        PubFrmLstPromitheftes.btnSave.PerformClick()
        PubFrmLstPromitheftes.Close()
        ' The list is closed and reopened through LoadPromithefti on the supplier's ID. The
        ' asserts read his name from the current row and his first payment.
        LoadPromithefti(sSupplierID)
        Assert.Equal("Dental Supplies", CStr(PubFrmLstPromitheftes.GridList.CurrentRow.Cells("PROMITHEFTIS").Value))
        Assert.Equal(120.0, CDbl(PubFrmLstPromitheftes.GridPayments.Rows(0).Cells("POSO").Value))
        ' Medicine: New opens frmFarmako, whose Save adds it.
        PubFrmMain.menuClick(PubFrmMain.BarFarmaka.Name)
        ' frmFarmako is opened modally by New and blocks PerformClick. The timer waits for the
        ' form to appear, stops, fills in description and dosage and presses Save.
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 Dim frm As frmFarmako = Application.OpenForms.OfType(Of frmFarmako).FirstOrDefault
                                 If frm Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 frm.txtDescription.Text = "Amoxicillin"
                                 frm.txtDosologia.Text = "500 mg"
                                 frm.btnSave.PerformClick()
                             End Sub
        tmr.Start()
        PubFrmLstFarmaka.btnNew.PerformClick()
        tmr.Dispose()

        ' Each service row is written as description, space, price. A price of 40 gives "40", so
        ' the array must be exactly the one service typed in.
        Assert.Equal({"Filling 40"}, PubObjDB.GetDataSet("SELECT DESCRIPTION, PRICE FROM TREATMENTWORKS").Tables(0).AsEnumerable.Select(Function(r) CStr(r(0)) & " " & CDbl(r(1))).ToArray)
        ' Counts the grid rows, other than the new row, that carry an ID. That shows the grid
        ' holds the saved row with its database ID.
        Assert.Equal(1, PubFrmLstTreatmentWorks.GridList.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow AndAlso Not IsDBNull(r.Cells("ID").Value)))
        Assert.Equal({"IKA"}, PubObjDB.GetDataSet("SELECT DESCRIPTION FROM ASFALISTIKATAMEIA").Tables(0).AsEnumerable.Select(Function(r) CStr(r(0))).ToArray)
        Assert.Equal("Amoxicillin", CStr(PubFrmLstFarmaka.GridList.Rows(0).Cells("DESCRIPTION").Value))
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub APaymentTypedAfterAPressOnASuppliersRowHeaderIsHis()
        ' The list of an earlier test's program, disposed with its main window, is not this one's.
        PubFrmLstPromitheftes = Nothing
        StartProgram("lists_header")
        PubObjDB.ExecuteSQL("INSERT INTO PROMITHEFTES (PROMITHEFTIS) VALUES ('Alpha Dental')")
        PubObjDB.ExecuteSQL("INSERT INTO PROMITHEFTES (PROMITHEFTIS) VALUES ('Beta Supplies')")
        PubFrmMain.Show()
        PubFrmMain.menuClick(PubFrmMain.BarPromitheftes.Name)
        Dim g As DataGridView = PubFrmLstPromitheftes.GridList
        ' Column index -1 gives the row header cell, here of row 1, the second supplier.
        Dim r As Rectangle = g.GetCellDisplayRectangle(-1, 1, False)
        ' OnMouseDown is protected, so it is invoked by reflection with a left press 5 pixels
        ' inside that header. The grid handles it as a real press on the row header.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
        Dim tPayments As DataTable = CType(PubFrmLstPromitheftes.GridPayments.DataSource, DataTable)
        ' The payment is typed after the header press, so it must be stored for the supplier that
        ' press selected.
        tPayments.Rows.Add(tPayments.NewRow.ItemArray).Item("POSO") = 50
        PubFrmLstPromitheftes.btnSave.PerformClick()

        ' Payments are joined to suppliers through HOSTID. The one stored payment must belong to
        ' the second supplier.
        Assert.Equal("Beta Supplies", CStr(PubObjDB.ExecuteScalar("SELECT S.PROMITHEFTIS FROM PROMITHEFTIPLIRWMES P JOIN PROMITHEFTES S ON S.ID = P.HOSTID")))
        PubFrmLstPromitheftes.Close()
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub TheMailMergeCsvHasTheRenamedColumnsAndNoFinanceForARoleThatMayNotSeeIt()
        StartProgram("mailmerge")
        NewPatient("Nikos", "Alfa")
        NewPatient("Maria", "Beta")
        ' The active role is set to cUserRole(-1), for which the CSV header must carry no Balance
        ' column.
        PubActiveUserRole = New cUserRole(-1)
        PubFrmMain.Show()
        ' The save dialog is accepted with its proposed name, in the current folder.
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "MeldeRioMailMerge" & Guid.NewGuid.ToString("N"))).FullName
        AnswerDialog(Sub() PubFrmMain.menuClick(PubFrmMain.BarMailMerge.Name))
        ' Single fails unless exactly one file matching MailMerge*.csv was written.
        Dim arrLines As String() = IO.File.ReadAllLines(IO.Directory.GetFiles(Environment.CurrentDirectory, "MailMerge*.csv").Single)
        ' The three lines are the header plus one line for each of the two patients, the first
        ' inserted coming first.
        Assert.Equal(3, arrLines.Length)
        Assert.StartsWith("FirstName,LastName,MiddleName,Address,", arrLines(0))
        Assert.DoesNotContain("Balance", arrLines(0))
        Assert.StartsWith("Nikos,Alfa,", arrLines(1))
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub AnExportHandsThePatientsToOutlook()
        StartProgram("export")
        NewPatient("Kostas", "Exportou")
        ' Outlook's data folder points to a new temporary folder. The export's contacts are then
        ' read from its Contacts subfolder, one file each.
        Outlook.Application.DataFolder = IO.Path.Combine(IO.Path.GetTempPath(), "MeldeRioOutlook" & Guid.NewGuid.ToString("N"))
        PubFrmMain.Show()
        PubFrmMain.menuClick(PubFrmMain.BarExportData.Name)
        ' The export button's dialogs are answered through AnswerDialog until the export returns.
        AnswerDialog(Sub() PubFrmExport.btnExport.PerformClick())
        Dim arrContacts As String() = IO.Directory.GetFiles(IO.Path.Combine(Outlook.Application.DataFolder, "Contacts"))
        Assert.Single(arrContacts)
        Assert.Contains("<LastName>Exportou</LastName>", IO.File.ReadAllText(arrContacts(0)))
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ASyncPutsANewAppointmentIntoTheGoogleCalendar()
        StartProgram("gsync")
        ' The calendar folder and the pairs file go to a fresh temporary folder before the sync
        ' workers start.
        Google.Apis.Calendar.v3.CalendarService.DataFolder = IO.Path.Combine(IO.Path.GetTempPath(), "MeldeRioGoogle" & Guid.NewGuid.ToString("N"))
        Btech.Synchronization.MeldeRioGoogleCalendarSynchronizer.PairsFile = IO.Path.Combine(Google.Apis.Calendar.v3.CalendarService.DataFolder, "pairs.xml")
        ' Sync is turned on in PRACTICE_INFO with the refresh token from GoogleSignIn and the
        ' primary calendar. The window runs from 7 days before to 30 after, which takes in
        ' tomorrow's appointment.
        PubObjDB.ExecuteSQL("UPDATE PRACTICE_INFO SET GOOGLE_CALENDAR_SYNC_FLAG = 1, GOOGLE_PASSWORD = @TOKEN, GOOGLE_CALENDAR_GUID = 'primary', GOOGLE_CALENDAR_DAYS_BEFORE = 7, GOOGLE_CALENDAR_DAYS_AFTER = 30",
                            {New FbParameter("@TOKEN", Google.Apis.Auth.OAuth2.GoogleSignIn.GetRefreshToken())})
        ' Practice info is reloaded so the workers started next read the new sync settings.
        PubPracticeInfo.LoadPracticeInfoData()
        StartOrStopGoogleSyncWorkers(PubPracticeInfo)
        PubObjDB.ExecuteSQL("INSERT INTO ASTHENWNRANDEVOU (ENARKSI, LIKSI, SIMIOSEIS) VALUES (@START, @END, 'Check-up')",
                            {New FbParameter("@START", Date.Today.AddDays(1).AddHours(10)), New FbParameter("@END", Date.Today.AddDays(1).AddHours(11))})
        ' RunOnNextTick has the sync worker run on the next tick. The new appointment is inserted
        ' just before, so it is part of that run.
        AsyncServiceProvider.RunOnNextTick(Of Btech.Synchronization.GoogleCalendarSyncWorker)()
        Dim sCalendar As String = IO.Path.Combine(Google.Apis.Calendar.v3.CalendarService.DataFolder, "primary.xml")
        ' The wait allows up to 30 seconds for primary.xml to exist and hold the appointment's
        ' note.
        Assert.True(WaitFor(Function() IO.File.Exists(sCalendar) AndAlso IO.File.ReadAllText(sCalendar).Contains("Check-up"), 30))
        PubFrmMain.Dispose()
    End Sub
End Class
