Imports System.IO
Imports Xunit
Imports MeldeRio
Imports MainWrk

''' <summary>Income and expenses, the receipts list and the receipt (Finance menu), as the program joins them.</summary>
Public Class MoneyTests

    ''' <summary>Lets the window's background loads come in until Done holds (at most 20 s).</summary>
    Private Shared Sub WaitFor(ByVal Done As Func(Of Boolean))
        ' The wait ends with Assert.True(Done()), so a timeout fails the test right here.
        Dim dGiveUp As Date = Now.AddSeconds(20)
        Do Until Done() OrElse Now > dGiveUp
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>
    ''' While Work runs, answers each dialog it opens (the questions with Yes, the print preview by
    ''' closing it, with Mailing once its e-mail command has sent the document).
    ''' </summary>
    Private Shared Sub AnsweringDialogs(ByVal Work As Action, Optional ByVal Mailing As Boolean = False)
        ' Using disposes the timer once Work returns, so it answers nothing afterwards.
        Using tmr As New Timer With {.Interval = 200}
            AddHandler tmr.Tick, Sub()
                                     ' Every 200 ms each open form is examined, not only new ones.
                                     ' ToList copies them first because the answers close forms.
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                         ' With Mailing, each tick clicks the e-mail item of any
                                         ' open frmReportContainer. The document is then sent from
                                         ' the preview before the preview is closed.
                                         If Mailing AndAlso TypeOf frm Is frmReportContainer Then CType(frm, frmReportContainer).PrintBarManager.Items.First(Function(i) i.Caption = "Send via E-Mail...").PerformClick()
                                         ' Modal forms other than frmInvoice get Yes. The invoice
                                         ' window itself is never answered.
                                         If frm.Modal AndAlso Not TypeOf frm Is frmInvoice Then frm.DialogResult = DialogResult.Yes
                                     Next
                                 End Sub
            tmr.Start()
            Work()
        End Using
    End Sub

    ''' <summary>Starts the program with a patient (schema.sql's default series at last number 41); opens the receipts list.</summary>
    Private Shared Function StartWithSeries(ByVal Name As String) As Integer
        ' The list of an earlier test's program, disposed with its main window, is not this one's.
        PubFrmListInvoices = Nothing
        StartProgram(Name)
        ' The default series is set to last number 41, so the first receipt issued takes 42.
        ' DEFAULT is quoted because it is a reserved word.
        PubObjDB.ExecuteSQL("UPDATE SERIES SET SERIAL_NUMBER = 41 WHERE ""DEFAULT"" = 1")
        PubObjDB.ExecuteSQL("INSERT INTO ASTHENEIS (EPONIMO, ONOMA) VALUES ('Papas', 'Nikos')")
        PubFrmMain.Show()
        LoadInvoiceList(PubFrmMain)
        ' The receipts list's first load must finish before anything is issued.
        WaitFor(Function() Not PubFrmListInvoices.CtlListInvoices.LoadingData)
        ' The patient just inserted has the highest ID.
        Return CInt(PubObjDB.ExecuteScalar("SELECT MAX(ID) FROM ASTHENEIS"))
    End Function

    ''' <summary>A new receipt for the patient with one 50.00 line from the services selector, as CreateInvoice opens it.</summary>
    Private Shared Function NewInvoice(ByVal PatientID As Integer) As frmInvoice
        Dim frm As New frmInvoice
        ' InitAsNewRecord starts the receipt for the patient. Setting EpilegmeniEgrafi hands it
        ' the service as the services selector would.
        frm.CtlInvoice.InitAsNewRecord(PatientID)
        frm.CtlInvoice.EpilegmeniEgrafi = New cTreatmentWork(PubObjDB) With {.ID = 1, .Description = "Filling", .Price = 50D}
        ' Show is modeless, so the test keeps running and can press the form's buttons.
        frm.Show()
        Return frm
    End Function

    ''' <summary>The stored invoice, as LoadInvoice opens it.</summary>
    Private Shared Function OpenInvoice(ByVal InvoiceID As Integer) As frmInvoice
        Dim frm As New frmInvoice
        frm.CtlInvoice.InitAsExistingRecord(InvoiceID)
        frm.Show()
        Return frm
    End Function

    Private Shared Function LastInvoice() As DataRow
        ' Rows are ordered by descending ID, so row 0 is the newest invoice. The call throws when
        ' INVOICES is empty.
        Return PubObjDB.GetDataSet("SELECT * FROM INVOICES ORDER BY ID DESC").Tables(0).Rows(0)
    End Function

    <Fact>
    Public Sub AnExpenseAddedInlineIsSavedAndCountedInItsMonthsTotal()
        StartProgram("money_expense")
        PubObjDB.ExecuteSQL("INSERT INTO ESODA_EKSODA_CATEGORIES (CATEGORY, TYPE) VALUES ('Rent', 1)")
        PubFrmMain.Show()
        LoadEsodaEksoda(PubFrmMain)
        Dim ctlList As ctlListEsodaEksoda = PubfrmEsodaEksoda.CtlEsodaEksodaListAndPivotAndChart1.CtlListEsodaEksoda1
        Dim ctlPivot As ctlEsodaEksodaPivot = PubfrmEsodaEksoda.CtlEsodaEksodaListAndPivotAndChart1.CtlEsodaEksodaPivotAndChart1.CtlEsodaEksodaPivot1
        ' The list and the pivot load in the background, and both must be idle before the row is
        ' added.
        WaitFor(Function() Not ctlList.LoadingData AndAlso Not ctlPivot.LoadingData)

        With ctlList.GridViewList
            .AddNewRow()
            ' The category cell takes the ID of the category just inserted.
            .SetRowCellValue(.FocusedRowHandle, ctlList.colCATEGORY, CInt(PubObjDB.ExecuteScalar("SELECT MAX(ID) FROM ESODA_EKSODA_CATEGORIES")))
            .SetRowCellValue(.FocusedRowHandle, ctlList.colEKSODA_AMOUNT, 120.5)
            ' UpdateCurrentRow commits the new row. The wait that follows lets the pivot reload
            ' with it.
            .UpdateCurrentRow()
        End With
        WaitFor(Function() Not ctlPivot.LoadingData)

        Assert.Equal(120.5, CDbl(PubObjDB.ExecuteScalar("SELECT SUM(EKSODA_AMOUNT) FROM ESODA_EKSODA")))
        ' Pivot total rows are keyed by the first day of the month. Only the current month's rows
        ' with a non-null expense amount are summed, and they must equal the 120.5 saved.
        Dim MonthTotal As Double = ctlPivot.ListDataset.ESODA_EKSODA_TOTALS.Rows.Cast(Of DataRow).Where(Function(r) CDate(r("TRANSACTION_DATE")) = New Date(Today.Year, Today.Month, 1) AndAlso Not IsDBNull(r("EKSODA_AMOUNT"))).Sum(Function(r) CDbl(r("EKSODA_AMOUNT")))
        Assert.Equal(120.5, MonthTotal)
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub AnIncomeCategoryAddedInTheNewRowsPopupTakesItsAmountAsIncome()
        ' The window of an earlier test's program, disposed with its main window, is not this one's.
        PubfrmEsodaEksoda = Nothing
        StartProgram("money_popup")
        PubFrmMain.Show()
        LoadEsodaEksoda(PubFrmMain)
        Dim ctlList As ctlListEsodaEksoda = PubfrmEsodaEksoda.CtlEsodaEksodaListAndPivotAndChart1.CtlListEsodaEksoda1
        WaitFor(Function() Not ctlList.LoadingData)
        ' OnKeyDown is protected, so Enter is delivered to a control by reflection, as a key press
        ' would reach it.
        Dim PressEnter = Sub(c As Control) GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(Keys.Enter)})
        ' The user enters the new row's category cell, adds an income category in its popup and picks it
        ' by Enter in its list: the cell has the keyboard again.
        Dim ed As CategoriesPopupContainerEdit = ctlList.GridCtlList.Controls.OfType(Of CategoriesPopupContainerEdit).First()
        ' The category editor is found among the grid control's children, focused and its popup
        ' shown, as when the user enters the new row's category cell.
        ed.Focus()
        ed.ShowPopup()
        Dim ctlPopup As CategoriesPopupContainerControl = CType(ed.Properties.PopupControl, CategoriesPopupContainerControl)
        ctlPopup.txtCategory.Text = "Whitening fees"
        ctlPopup.btnAdd.PerformClick()
        ' The category just added is expected at index 0 of the popup's list, and Enter there
        ' picks it.
        ctlPopup.lstCategories.SelectedIndex = 0
        PressEnter(ctlPopup.lstCategories)
        Assert.True(ed.Focused)
        ' Enter on it moves on to the income amount, and Enter there to the notes.
        PressEnter(ed)
        ' Enter on the income category moves to the income amount column.
        Assert.Same(ctlList.colESODA_AMOUNT, ctlList.GridViewList.FocusedColumn)
        Dim Amount As Control = ctlList.GridViewList.ActiveEditor
        Amount.Text = "150"
        PressEnter(Amount)
        ' That Enter's character reaches the notes, which take no line feed; Enter saves the row.
        Dim Notes As Control = ctlList.GridViewList.ActiveEditor
        ' &H102 is WM_CHAR and 13 the carriage return. Passing it straight to WndProc reproduces
        ' the character that follows the Enter key.
        Dim m As Message = Message.Create(Notes.Handle, &H102, New IntPtr(13), IntPtr.Zero)
        GetType(TextBoxBase).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Notes, {m})
        ' Text is appended after that character. The stored notes must then equal the typed text
        ' alone, which shows no line feed was taken.
        Notes.Text &= "J. Smith"
        PressEnter(Notes)
        ' The row is saved by the last Enter, with 150 as income.
        Assert.Equal(150.0, CDbl(PubObjDB.ExecuteScalar("SELECT ESODA_AMOUNT FROM ESODA_EKSODA")))
        Assert.Equal("J. Smith", CStr(PubObjDB.ExecuteScalar("SELECT NOTES FROM ESODA_EKSODA")))
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub AnIssuedInvoiceGetsTheNextNumberOfItsSeriesAndIsListedWithItsTotal()
        Dim PatientID As Integer = StartWithSeries("money_issue")
        ' The patient's e-mail and the practice's subject are set, then practice info is reloaded
        ' so the mailing uses them.
        PubObjDB.ExecuteSQL("UPDATE ASTHENEIS SET EMAIL = 'nikos@example.com'")
        PubObjDB.ExecuteSQL("UPDATE PRACTICE_INFO SET INVOICE_EMAIL_SUBJECT = 'Your receipt'")
        PubPracticeInfo.LoadPracticeInfoData()
        ' The outbox folder is emptied first, so the Single below finds only this test's message.
        Global.Mail.MailClient.OutboxFolder = Path.Combine(Path.GetTempPath(), "money_issue_mail")
        If Directory.Exists(Global.Mail.MailClient.OutboxFolder) Then Directory.Delete(Global.Mail.MailClient.OutboxFolder, True)
        ' Issuing raises questions and the print preview. With Mailing set, the preview sends the
        ' receipt before it is closed.
        AnsweringDialogs(Sub() NewInvoice(PatientID).CtlInvoice.btnIssueInvoice.PerformClick(), True)
        ' Sent from the issued receipt's print preview: to the patient, with the practice's subject.
        Dim Message As String = File.ReadAllText(Directory.GetFiles(Global.Mail.MailClient.OutboxFolder, "*.eml").Single())
        ' (?m) lets ^ and $ match each header line, and \r? accepts CRLF line ends.
        Assert.Matches("(?m)^To: .*<nikos@example\.com>\r?$", Message)
        Assert.Matches("(?m)^Subject: Your receipt\r?$", Message)
        Dim ctlList As ctlListInvoices = PubFrmListInvoices.CtlListInvoices
        WaitFor(Function() Not ctlList.LoadingData)

        ' After the reload, exactly one receipt is listed.
        Dim row As DataRow = ctlList.DsInvoices.INVOICES.Rows.Cast(Of DataRow).Single()
        ' The series moved from 41 to 42.
        Assert.Equal(42, CInt(row("SERIAL_NUMBER")))
        Assert.Equal(CInt(modEnums.InvoiceStatus.IssuedInvoice), CInt(row("STATUS")))
        ' The gross total is the single 50.00 line.
        Assert.Equal(50D, CDec(row("GROSS_TOTAL_SUM")))

        ' Voided, it is listed and painted with its status in bold.
        AnsweringDialogs(Sub() OpenInvoice(CInt(row("ID"))).CtlInvoice.btnVoidInvoice.PerformClick())
        WaitFor(Function() Not ctlList.LoadingData)
        Assert.Equal(CInt(modEnums.InvoiceStatus.VoidedInvoice), CInt(ctlList.DsInvoices.INVOICES.Rows(0)("STATUS")))
        ' Drawing the grid to a bitmap runs its painting, including the voided row's styling. The
        ' test only needs it to finish without throwing.
        Using bmp As New Bitmap(ctlList.GridCtlList.Width, ctlList.GridCtlList.Height)
            ctlList.GridCtlList.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
        End Using
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub AnEInvoiceIssuedAtTheServiceStoresItsMarkAndItsVoidTheCancellationMark()
        ' The Services.exe stub is copied beside the test binaries, overwriting any earlier copy,
        ' before cServicesHost starts it from the temporary path.
        File.Copy(Path.Combine(TestDb.RepoRoot, "stubs", "Services", "bin", "Debug", "Services.exe"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Services.exe"), True)
        Using oHost As New cServicesHost(Path.GetTempPath)
            ' MyDataUrl points at the host's base URL before the program starts, so the e-invoice
            ' calls go to it.
            Global.Invoice.My.MySettings.Default("MyDataUrl") = oHost.BaseUrl & "myDATA/"
            Dim PatientID As Integer = StartWithSeries("money_einvoice")
            ' The VAT number and the e-invoice user and token are what make issuing go through the
            ' service.
            PubObjDB.ExecuteSQL("UPDATE PRACTICE_INFO SET AFM = '123456789', EINVOICE_USER_NAME = 'practice', EINVOICE_API_TOKEN = '0123456789abcdef0123456789abcdef'")
            PubPracticeInfo.LoadPracticeInfoData()

            AnsweringDialogs(Sub() NewInvoice(PatientID).CtlInvoice.btnIssueInvoice.PerformClick())
            Dim row As DataRow = LastInvoice()
            Assert.Equal(CInt(modEnums.InvoiceStatus.IssuedEInvoice), CInt(row("STATUS")))
            ' The mark returned by the service is stored on the invoice.
            Assert.False(IsDBNull(row("EINVOICE_MARK")))
            ' The receipts list's footer total counts the issued e-invoice.
            Dim ctlList As ctlListInvoices = PubFrmListInvoices.CtlListInvoices
            WaitFor(Function() Not ctlList.LoadingData)
            ' The footer summary of the gross total column counts the 50.00 of the issued
            ' e-invoice.
            Assert.Equal(50D, CDec(ctlList.colGROSS_TOTAL_SUM.Summary(0).SummaryValue))

            AnsweringDialogs(Sub() OpenInvoice(CInt(row("ID"))).CtlInvoice.btnVoidInvoice.PerformClick())
            row = LastInvoice()
            Assert.Equal(CInt(modEnums.InvoiceStatus.VoidedInvoice), CInt(row("STATUS")))
            ' Voiding stores the cancellation mark the service returned.
            Assert.False(IsDBNull(row("EINVOICE_CANCELATION_MARK")))
        End Using
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub APatientPickedForAReceiptShowsHisBalance()
        Dim PatientID As Integer = StartWithSeries("money_pick")
        ' The patient's text fields are set to empty strings before he is picked.
        PubObjDB.ExecuteSQL("UPDATE ASTHENEIS SET PATRONIMO = '', EPAGELMA = '', DIEFTINSI = '', POLI = '', NOMOSPERIOXI = '', AFM = ''")
        ' HOST is quoted as an identifier. The 80 charged to the patient is the balance the
        ' receipt must show.
        PubObjDB.ExecuteSQL("INSERT INTO CHARGES (""HOST"", HOSTID, THEVALUE) VALUES (" & CInt(modEnums.Hosts.Asthenis) & ", " & PatientID & ", 80)")
        Dim frm As New frmInvoice
        ' The receipt starts with no patient; the picker supplies one.
        frm.CtlInvoice.InitAsNewRecord(Nothing)
        frm.Show()
        ' ICaller is the invoice control, so the selection made in the picker is handed back to
        ' it.
        Dim frmPicker As New frmListAstheneis With {.ICaller = frm.CtlInvoice}
        frmPicker.CtlListAstheneis1.InitControl(modEnums.ListType.ListAstheneisForSelection)
        frmPicker.Show()
        WaitFor(Function() Not frmPicker.CtlListAstheneis1.LoadingData)
        frmPicker.CtlListAstheneis1.SelectRowByPatientID(PatientID)
        frmPicker.CtlListAstheneis1.btnEpilogi.PerformClick()
        ' The expected text is 80 formatted as currency in the current culture.
        Assert.Equal(String.Format("{0:C}", 80D), frm.CtlInvoice.TextEditPatientBalance.Text)
        PubFrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ADraftCanBeDeletedAnIssuedInvoiceCannot()
        Dim PatientID As Integer = StartWithSeries("money_delete")
        ' The draft is saved before the receipt is issued. The test therefore takes the draft's ID
        ' as the issued ID minus 1.
        NewInvoice(PatientID).CtlInvoice.btnSave.PerformClick()
        AnsweringDialogs(Sub() NewInvoice(PatientID).CtlInvoice.btnIssueInvoice.PerformClick())
        Dim IssuedID As Integer = CInt(LastInvoice()("ID"))

        AnsweringDialogs(Sub() OpenInvoice(IssuedID - 1).CtlInvoice.btnDelete.PerformClick())
        ' Both delete attempts are answered Yes. Only the draft is removed; the issued invoice
        ' stays.
        AnsweringDialogs(Sub() OpenInvoice(IssuedID).CtlInvoice.btnDelete.PerformClick())

        ' INVOICES must hold the issued invoice alone.
        Assert.Equal({IssuedID}, PubObjDB.GetDataSet("SELECT ID FROM INVOICES").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID"))).ToArray)
        PubFrmMain.Dispose()
    End Sub

End Class
