Imports Xunit
Imports MeldeRio
Imports MainWrk

''' <summary>The patient list, the picker and the patient record, as the main window opens them.</summary>
Public Class PatientsTests
    Implements IEpilogiAstheni

    ''' <summary>
    ''' Holds the patient the picker hands back through EpilegmenosAsthenis; it stays Nothing until
    ''' the picker sets it, and ThePickerHandsBackTheChosenPatient reads it after the choice is
    ''' made.
    ''' </summary>
    Private m_Picked As cAsthenis

    ''' <summary>What the picker hands back (this test class is its caller).</summary>
    Public Property EpilegmenosAsthenis(Optional ByVal intCaller As modEnums.Source = modEnums.Source.NotSpecified) As cAsthenis Implements IEpilogiAstheni.EpilegmenosAsthenis
        Get
            Return m_Picked
        End Get
        Set(ByVal value As cAsthenis)
            ' The intCaller argument is ignored, so the getter and setter share m_Picked whatever
            ' source the picker passes.
            m_Picked = value
        End Set
    End Property

    ''' <summary>Pumps messages until the condition holds (or 20 seconds pass).</summary>
    Private Shared Sub WaitFor(ByVal Condition As Func(Of Boolean))
        ' The limit keeps a condition that never holds from hanging the run; the loop then just
        ' ends without failing, and the caller's next assert reports the problem.
        Dim Limit As Date = Now.AddSeconds(20)
        ' Do...Loop Until runs the body once before the first check, so even a condition that
        ' already holds gets one round of messages and a 20 ms sleep.
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until Condition() OrElse Now > Limit
        ' One more pass handles messages posted just as the condition became true, before the
        ' caller goes on.
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Action while every modal window that opens gets Answer (after Fill, if given, sees it).</summary>
    Private Shared Sub Answering(ByVal Answer As DialogResult, ByVal Action As Action, Optional ByVal Fill As Action(Of Form) = Nothing)
        ' A Windows Forms Timer ticks on the UI thread through the message loop, so it still fires
        ' while a modal ShowDialog inside Action runs its own loop.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' The main window is skipped, and Exit For answers one dialog
                                   ' per tick; a second modal window opened after the first is
                                   ' answered on a later tick, 200 ms on.
                                   If f.Modal AndAlso f IsNot PubFrmMain Then
                                       If Fill IsNot Nothing Then Fill(f)
                                       ' Setting DialogResult on a modal form closes it and makes
                                       ' its ShowDialog return Answer; Fill runs first so its
                                       ' values are in the dialog before it closes.
                                       f.DialogResult = Answer
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Starts the program, shows the main window and opens the patient list as its Patients item does.</summary>
    Private Shared Function OpenList(ByVal Name As String) As ctlListAstheneis
        If PubFrmLstAstheneis IsNot Nothing Then
            ' The last test's save reloads its list: the reply comes before the list closes.
            WaitFor(Function() Not PubFrmLstAstheneis.CtlListAstheneis1.LoadingData)
            ' The list form is shared between tests, so the previous one is closed before
            ' StartProgram sets up the next program.
            PubFrmLstAstheneis.Close()
        End If
        StartProgram(Name)
        PubFrmMain.Show()
        ' The tests take Pappas as patient 1 and Ioannou as patient 2, so the order of these two
        ' inserts matters.
        PubObjDB.ExecuteSQL("INSERT INTO ASTHENEIS (ONOMA, EPONIMO, PATRONIMO, EPAGELMA, DIEFTINSI, POLI, NOMOSPERIOXI, AFM) VALUES ('Nikos', 'Pappas', '', '', '', '', '', '')")
        PubObjDB.ExecuteSQL("INSERT INTO ASTHENEIS (ONOMA, EPONIMO, PATRONIMO, EPAGELMA, DIEFTINSI, POLI, NOMOSPERIOXI, AFM) VALUES ('Maria', 'Ioannou', '', '', '', '', '', '')")
        ' The list is filled while LoadingData is set, so the wait below is what makes its rows
        ' readable.
        LoadListAstheneis(PubFrmMain)
        Dim ctl As ctlListAstheneis = PubFrmLstAstheneis.CtlListAstheneis1
        WaitFor(Function() Not ctl.LoadingData)
        Return ctl
    End Function

    ''' <summary>
    ''' Clicks the list's refresh button, waits for the reload to finish and returns the surnames
    ''' the list now holds.
    ''' </summary>
    Private Shared Function Refresh(ByVal ctl As ctlListAstheneis) As IEnumerable(Of String)
        ctl.btnRefresh.PerformClick()
        WaitFor(Function() Not ctl.LoadingData)
        Return ctl.BaseListAstheneis.ASTHENEIS_LIST.AsEnumerable.Select(Function(r) r("EPONIMO").ToString).ToList
    End Function

    <Fact>
    Public Sub APatientAddedAndSavedAppearsInTheList()
        Dim ctl As ctlListAstheneis = OpenList("patadd")
        ctl.btnAdd.PerformClick()
        ' Single fails the test if Add opened no record window, or more than one.
        Dim frm As frmAsthenis = PubFrmMain.MdiChildren.OfType(Of frmAsthenis).Single
        frm.LookUpEponimo.Text = "Georgiou"
        frm.LookUpOnoma.Text = "Eleni"
        ' Born thirty years ago tomorrow, she is 29 until then.
        frm.txtGenisi.Text = Date.Today.AddYears(-30).AddDays(1).ToShortDateString
        ' The trailing space keeps the check to the whole years figure at the start of the age
        ' text.
        Assert.StartsWith("29 ", frm.txtHlikiaAstheni.Text)
        ' The save asks through a modal dialog, which is answered OK.
        Answering(DialogResult.OK, Sub() frm.btnSave.PerformClick())
        Assert.True(frm.DataSaved)
        ' The list shows the new patient only after it reloads.
        Assert.Contains("Georgiou", Refresh(ctl))
    End Sub

    <Fact>
    Public Sub APatientWithAnInvoiceIsNotDeletedAndOneWithoutIsWithHisAppointments()
        Dim ctl As ctlListAstheneis = OpenList("patdel")
        ' The invoice points at patient 1 (Pappas) and the appointment at patient 2 (Ioannou).
        PubObjDB.ExecuteSQL("INSERT INTO INVOICES (ID, STATUS, PATIENT_ID, ISSUE_DATE) VALUES (1, 1, 1, CURRENT_TIMESTAMP)")
        PubObjDB.ExecuteSQL("INSERT INTO ASTHENWNRANDEVOU (ENARKSI, IDASTHENI) VALUES (CURRENT_TIMESTAMP, 2)")
        ' The refresh is needed so the list holds the rows that the inserts above changed before a
        ' row is selected by ID.
        Refresh(ctl)
        ctl.SelectRowByPatientID(1)
        ' The confirmation is answered Yes, but Pappas still stays because of his invoice.
        Answering(DialogResult.Yes, Sub() ctl.btnDelete.PerformClick())
        ctl.SelectRowByPatientID(2)
        Answering(DialogResult.Yes, Sub() ctl.btnDelete.PerformClick())
        ' Waits for the reload that follows the second delete before the list is read.
        WaitFor(Function() Not ctl.LoadingData)
        Assert.Equal({"Pappas"}, ctl.BaseListAstheneis.ASTHENEIS_LIST.AsEnumerable.Select(Function(r) r("EPONIMO").ToString))
        ' A count of zero shows that Ioannou's only appointment was deleted with her.
        Assert.Equal(0, CInt(PubObjDB.ExecuteScalar("SELECT COUNT(*) FROM ASTHENWNRANDEVOU")))
    End Sub

    <Fact>
    Public Sub ThePickerHandsBackTheChosenPatient()
        ' OpenList is used here only to start the program with the two patients; the picker is a
        ' second list form.
        OpenList("patpick")
        Dim frm As New frmListAstheneis
        ' Setting ICaller to this test class sends the picker's choice to EpilegmenosAsthenis
        ' above.
        frm.ICaller = Me
        frm.CtlListAstheneis1.InitControl(modEnums.ListType.SelectPerson)
        frm.Show()
        WaitFor(Function() Not frm.CtlListAstheneis1.LoadingData)
        frm.CtlListAstheneis1.SelectRowByPatientID(2)
        Answering(DialogResult.OK, Sub() frm.CtlListAstheneis1.btnEpilogi.PerformClick())
        Assert.Equal("2", m_Picked.ID)
        Assert.Equal("Ioannou", m_Picked.Eponimo)
        ' The picker disposes itself once the choice is made.
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub AChargeAndAPaymentAddedOnTheAccountTabChangeItsTotals()
        OpenList("patacct")
        LoadPatient("1", True, False, Nothing)
        Dim frm As frmAsthenis = GetfrmAsthenisIfLoaded("1")
        ' The charge and payment buttons below are used with this tab selected.
        frm.TabControl1.SelectedTab = frm.TabPage4
        Dim Amount As Decimal
        ' The lambda captures the Amount variable, not its value, so setting Amount before each
        ' Answering decides what the next dialog gets; Single needs exactly one NumericUpDown
        ' among the dialog's top-level controls.
        Dim Fill As Action(Of Form) = Sub(f) f.Controls.OfType(Of NumericUpDown).Single.Value = Amount
        Amount = 100 : Answering(DialogResult.OK, Sub() frm.btnNewCharge.PerformClick(), Fill)
        Amount = 30 : Answering(DialogResult.OK, Sub() frm.btnNewPayment.PerformClick(), Fill)
        ' Format with "C" uses the current culture, as the form does; the balance is 100 - 30 =
        ' 70.
        Assert.Equal(Format(100.0, "C"), frm.txtChargesSum.Text)
        Assert.Equal(Format(30.0, "C"), frm.txtPaymentsSum.Text)
        Assert.Equal(Format(70.0, "C"), frm.txtChargesPaymentsSum.Text)
    End Sub

    <Fact>
    Public Sub TheMedicalHistoryIsSavedWithTheRecord()
        OpenList("pathist")
        LoadPatient("2", True, False, Nothing)
        Dim frm As frmAsthenis = GetfrmAsthenisIfLoaded("2")
        frm.TabControl1.SelectedTab = frm.TabPageIstorikoAdv
        ' The history section's control is added to its tab page only after the tab is shown, so
        ' the test waits for it to appear.
        WaitFor(Function() frm.CtlIstorikoAstheni1.XtraTabPageIatrikoIstoriko.Controls.Count > 0)
        Dim Section As ctlIstorikoIatriko = CType(frm.CtlIstorikoAstheni1.XtraTabPageIatrikoIstoriko.Controls(0), ctlIstorikoIatriko)
        Section.KAPNISMA.chYes.Checked = True
        ' The checkbox change alone leaves the record marked unsaved.
        Assert.False(frm.DataSaved)
        frm.btnSave.PerformClick()
        ' This save opens no dialog, so the value can be read from the database straight after the
        ' click.
        Assert.True(CBool(PubObjDB.ExecuteScalar("SELECT KAPNISMA_BOOL1 FROM ISTORIKO_IATRIKO WHERE ID_ASTHENI = 2")))
    End Sub

    <Fact>
    Public Sub ThePhotoOnTheCardIsKeptWithTheRecord()
        OpenList("patphoto")
        LoadPatient("1", True, False, Nothing)
        Dim frm As frmAsthenis = GetfrmAsthenisIfLoaded("1")
        frm.CtlPicPatient.picDocument.Image = New Bitmap(40, 30)
        Assert.False(frm.DataSaved)
        frm.btnSave.PerformClick()
        ' A fresh cAsthenis read from the database shows what was stored, not what the form still
        ' holds.
        Dim Saved As New cAsthenis(PubObjDB)
        Saved.LipsiStixeiwn("1")
        ' The stored bytes decode back to an image 40 pixels wide, the width of the bitmap set on
        ' the card.
        Assert.Equal(40, Image.FromStream(New IO.MemoryStream(Saved.Photo)).Width)
    End Sub

    <Fact>
    Public Sub TheVATNumberAMKAAndInsuranceFundOnTheCardAreKeptWithTheRecord()
        OpenList("patafm")
        PubObjDB.ExecuteSQL("INSERT INTO ASFALISTIKATAMEIA (DESCRIPTION) VALUES ('EFKA')")
        LoadPatient("1", True, False, Nothing)
        Dim frm As frmAsthenis = GetfrmAsthenisIfLoaded("1")
        frm.txtAFM.Text = "123456789"
        frm.txtAMKA.Text = "01017012345"
        ' The assert expects index 1 to show EFKA, the fund inserted above.
        frm.cboAsfalistikoTameio.SelectedIndex = 1
        frm.btnSave.PerformClick()
        ' Closing and reloading the record makes the fields come from the database rather than
        ' from the old controls.
        frm.Close()
        LoadPatient("1", True, False, Nothing)
        frm = GetfrmAsthenisIfLoaded("1")
        Assert.Equal({"123456789", "01017012345", "EFKA"}, {frm.txtAFM.Text, frm.txtAMKA.Text, frm.cboAsfalistikoTameio.Text})
    End Sub
End Class
