Imports MainWrk
Imports GenLib

''' <summary>
''' The patient record's state (the patient, new or saved, which tabs are loaded) and its card:
''' the patient's fields shown in the controls, saved from them, and the patient deleted.
''' </summary>
Partial Public Class frmAsthenis
    ''' <summary>
    ''' The patient this card shows and edits. FillFormWithObjectData reads it into the controls,
    ''' FillObjectWithData writes the controls back into it, and frmPatientID and LoadPayments use
    ''' its ID.
    ''' </summary>
    Friend objAsthenis As cAsthenis
    ''' <summary>
    ''' Built with the form's resource manager. TreatmentInit is the only code here that uses it: it
    ''' loads the teeth and draws the patient's treatment.
    ''' </summary>
    Friend objTreat As New cTreatmentDesigner(rm)
    Friend moSelectedTreatmentWork As cTreatmentWork
    Friend ofrmTitle As cfrmWorks
    ''' <summary>True until a new patient is first saved.</summary>
    Friend NewRecord As Boolean
    ''' <summary>False while the card holds changes not saved.</summary>
    Friend DataSaved As Boolean = True
    Private tabRandevouEidopoiiseis, tabLogariasmoi, tabPlano, tabEikones As Boolean
    ''' <summary>
    ''' True only while FillFormWithObjectData writes the controls, so that _DataChanged_ does not
    ''' treat loading as an edit.
    ''' </summary>
    Private Filling As Boolean

    ''' <summary>The ID of the patient shown.</summary>
    Public ReadOnly Property frmPatientID As String
        Get
            ' objAsthenis must already be set when this is read.
            Return objAsthenis.ID
        End Get
    End Property

    ''' <summary>The form's caption: the patient's name, or "new patient".</summary>
    Private Sub UpdateFormTitle()
        ' Surname comes first and the result is trimmed, so one empty part leaves no stray space:
        ' "Smith" with "" gives "Smith". When both parts are empty the caption falls back to the
        ' NEW_PATIENT text.
        Dim sName As String = (LookUpEponimo.Text & " " & LookUpOnoma.Text).Trim
        Text = If(sName = "", rm.GetString("NEW_PATIENT"), sName)
    End Sub

    ''' <summary>Any edit of the card marks it as not saved.</summary>
    Private Sub _DataChanged_(ByVal sender As Object, ByVal e As EventArgs) Handles CtlPicPatient.BitmapChanged
        ' Only the photo's BitmapChanged is wired here. Other controls reach this handler through
        ' their own handlers.
        If Not Filling Then DataSaved = False
    End Sub

    Private Sub SetLookUp(ByVal LookUp As DevExpress.XtraEditors.LookUpEdit, ByVal Value As String)
        ' InitLookUpEditor runs first. It sets the editor's ValueMember and gives it a one-row
        ' table holding Value, so the EditValue assigned next matches a row in the list.
        InitLookUpEditor(LookUp, Value)
        LookUp.EditValue = Value
    End Sub

    ''' <summary>The insurance funds (Lists > Insurance funds) after a "without selection" entry (ID 0).</summary>
    Private Sub LoadcboAsfalistikoTameio()
        ' ID "0" is the same value FillObjectWithData stores when no fund is selected. A fund with
        ' a NULL description is listed with empty text.
        cboAsfalistikoTameio.Properties.Items.Add(New cGeneralObject("0", rm.GetString("WITHOUT_SELECTION")))
        For Each r As DataRow In PubObjDB.GetDataSet("SELECT ID, DESCRIPTION FROM ASFALISTIKATAMEIA ORDER BY DESCRIPTION").Tables(0).Rows
            cboAsfalistikoTameio.Properties.Items.Add(New cGeneralObject(CStr(r("ID")), CStr(If(IsDBNull(r("DESCRIPTION")), "", r("DESCRIPTION")))))
        Next
        ' Selects "without selection" until FillFormWithObjectData selects the patient's own fund.
        cboAsfalistikoTameio.SelectedIndex = 0
    End Sub

    ''' <summary>Shows objAsthenis in the card's controls.</summary>
    Public Sub FillFormWithObjectData()
        Filling = True
        Try
            With objAsthenis
                SetLookUp(LookUpEponimo, .Eponimo) : SetLookUp(LookUpOnoma, .Onoma)
                SetLookUp(LookUpPatronimo, .Patronimo) : SetLookUp(LookUpMitronimo, .Mitronimo)
                SetLookUp(LookUpDieftinsi, .Dieftinsi) : SetLookUp(LookUpNomosPerioxi, .NomosPerioxi)
                SetLookUp(LookUpPoli, .Poli) : SetLookUp(LookUpTK, .TK)
                SetLookUp(LookUpEpagelma, .Epagelma) : SetLookUp(LookUpSistisas, .Sistisas)
                txtTil1.Text = .Til1 : txtTil2.Text = .Til2 : txtTil3.Text = .Til3 : txtTil4.Text = .Til4
                lblPerTil1.Text = .PerTil1 : lblPerTil2.Text = .PerTil2 : lblPerTil3.Text = .PerTil3 : lblPerTil4.Text = .PerTil4
                txtGenisi.Text = .Genisi
                txtTaftotita.Text = .Taftotita
                txtAFM.Text = .AFM : txtAMKA.Text = .AMKA
                SelectItemInCombo(.AsfalistikoTameioID, cboAsfalistikoTameio)
                txtEmail.Text = .EMail
                txtIstoselida.Text = .Istoselida
                CtlPicPatient.picDocument.Image = If(.Photo Is Nothing, Nothing, byteArrayToImage(.Photo))
                GetFyloText()
                SelectItemInCombo(.TheraponIatros, cboTheraponIatros)
                ChRecall.Checked = .Remind
                ' Clamps the stored value into the control's range. With a range of 1 to 365, a
                ' stored 500 shows as 365 and a stored 0 shows as 1.
                NumRecallDays.Value = Math.Max(NumRecallDays.Minimum, Math.Min(NumRecallDays.Maximum, .RemindDays))
                chPaymentRecall.Checked = .PaymentRemind
                NumPaymentRecallDays.Value = Math.Max(NumPaymentRecallDays.Minimum, Math.Min(NumPaymentRecallDays.Maximum, .PaymentRemindDays))
            End With
            ' Runs after the surname and name lookups are set, so the caption uses the new texts.
            UpdateFormTitle()
        Finally
            ' Reset in Finally so a failure while filling cannot leave edits ignored for the rest
            ' of the form's life.
            Filling = False
        End Try
    End Sub

    ''' <summary>Takes the card's controls into objAsthenis.</summary>
    Private Sub FillObjectWithData()
        With objAsthenis
            .Eponimo = LookUpEponimo.Text : .Onoma = LookUpOnoma.Text
            .Patronimo = LookUpPatronimo.Text : .Mitronimo = LookUpMitronimo.Text
            .Dieftinsi = LookUpDieftinsi.Text : .NomosPerioxi = LookUpNomosPerioxi.Text
            .Poli = LookUpPoli.Text : .TK = LookUpTK.Text
            .Epagelma = LookUpEpagelma.Text : .Sistisas = LookUpSistisas.Text
            .Til1 = txtTil1.Text : .Til2 = txtTil2.Text : .Til3 = txtTil3.Text : .Til4 = txtTil4.Text
            .PerTil1 = lblPerTil1.Text : .PerTil2 = lblPerTil2.Text : .PerTil3 = lblPerTil3.Text : .PerTil4 = lblPerTil4.Text
            ' Any text that parses as a date is stored as a short date in the current culture.
            ' Text that does not parse is stored as "", so invalid input clears the birth date
            ' rather than failing the save.
            .Genisi = If(IsDate(txtGenisi.Text), CDate(txtGenisi.Text).ToShortDateString, "")
            .Taftotita = txtTaftotita.Text
            .AFM = txtAFM.Text : .AMKA = txtAMKA.Text
            Dim oTameio As cGeneralObject = TryCast(cboAsfalistikoTameio.SelectedItem, cGeneralObject)
            ' An empty selection is stored as 0, the same ID as the "without selection" entry.
            .AsfalistikoTameioID = If(oTameio Is Nothing, 0, oTameio.GetIDAsInteger)
            .EMail = txtEmail.Text
            .Istoselida = txtIstoselida.Text
            ' The photo is always stored as PNG bytes, whatever format it was loaded from.
            .Photo = If(CtlPicPatient.picDocument.Image Is Nothing, Nothing, imageToByteArray(CtlPicPatient.picDocument.Image, Imaging.ImageFormat.Png))
            ' With no sex selected, the patient's existing value is kept unchanged.
            If cboFylo.SelectedItem IsNot Nothing Then .Fylo = CType(cboFylo.SelectedItem, cFylo).Fylo
            Dim oIatros As cGeneralObject = TryCast(cboTheraponIatros.SelectedItem, cGeneralObject)
            .TheraponIatros = If(oIatros Is Nothing, 0, oIatros.GetIDAsInteger)
            .Remind = ChRecall.Checked
            .RemindDays = CInt(NumRecallDays.Value)
            .PaymentRemind = chPaymentRecall.Checked
            .PaymentRemindDays = CInt(NumPaymentRecallDays.Value)
        End With
    End Sub

    ''' <summary>
    ''' Checks the surname, copies the card into objAsthenis and saves it, then saves the history
    ''' control and refreshes the title and the open patient list.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            ' A surname of only spaces counts as empty.
            If LookUpEponimo.Text.Trim = "" Then
                MessageBox.Show(rm.GetString("PLEASE_FILL_EPONIMO"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                LookUpEponimo.Focus()
                Exit Sub
            End If
            FillObjectWithData()
            ' The patient is saved before the history control. If either step throws, the Catch
            ' runs with NewRecord and DataSaved unchanged, so the card still counts as unsaved and
            ' the user can retry.
            objAsthenis.ApothikefsiStoixeiwn()
            CtlIstorikoAstheni1.Save()
            NewRecord = False
            DataSaved = True
            ' The saved patient becomes the application's selected patient.
            PubEpilegmenosAsthenis = objAsthenis
            UpdateFormTitle()
            ' The open patient list (and the picker that copies it) shows the saved patient; a delete reloads it too.
            If PubFrmLstAstheneis IsNot Nothing Then PubFrmLstAstheneis.CtlListAstheneis1.LoadGridData(False)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("CANNOT_SAVE"))
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Try
            ' A patient that was never saved has no row to delete.
            If NewRecord OrElse objAsthenis.ID = "" Then Exit Sub
            ' No (Button2) is the default button, so pressing Enter cancels rather than deletes.
            If MessageBox.Show(rm.GetString("Q_SURE_DELETE_PATIENT"), rm.GetString("DELETE_PATIENT"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            objAsthenis.DiagrafiAstheniKaiSxetikwnEgrafwn(objAsthenis.ID)
            ' Clears the application's selected patient only when it is the one just deleted.
            If PubEpilegmenosAsthenis IsNot Nothing AndAlso PubEpilegmenosAsthenis.ID = objAsthenis.ID Then PubEpilegmenosAsthenis = Nothing
            If PubFrmLstAstheneis IsNot Nothing Then PubFrmLstAstheneis.CtlListAstheneis1.LoadGridData(False)
            ' The patient no longer exists, so the card is marked saved before the form closes.
            DataSaved = True
            Close()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>The patient's payments and their total.</summary>
    Public Sub LoadPayments(ByVal ReloadAll As Boolean)
        ' Reads payments recorded for a patient host whose HostID is the patient ID. HOST goes
        ' through UseReservedKeywordForSQL because it is a reserved word. Val turns an empty ID
        ' into 0 and "12" into 12.
        Dim DS As DataSet = PubObjDB.GetDataSet("SELECT * FROM Payments WHERE " & PubObjDB.DBFace.UseReservedKeywordForSQL("HOST") & " = @HOST AND HostID = @HOSTID ORDER BY TransactionDate Desc",
                                                {New FirebirdSql.Data.FirebirdClient.FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis)), New FirebirdSql.Data.FirebirdClient.FbParameter("@HOSTID", CInt(Val(objAsthenis.ID)))})
        ' Clearing before the merge removes the previous patient's rows. The loaded table is
        ' renamed to "Payments" so Merge fills the typed Payments table.
        PaymentsDataset1.Clear()
        DS.Tables(0).TableName = "Payments"
        PaymentsDataset1.Merge(DS.Tables(0))
        ' NULL amounts count as 0. Payments of 50 and 25.5 show 75.5 formatted as currency in the
        ' current culture.
        txtPaymentsSum.Text = Format(PaymentsDataset1.Payments.AsEnumerable.Sum(Function(r) If(IsDBNull(r("TheValue")), 0, CDbl(r("TheValue")))), "C")
        btnDeletePayment.Enabled = PaymentsDataset1.Payments.Rows.Count > 0
        ' With ReloadAll set, the charges are reloaded after the payments.
        If ReloadAll Then LoadCharges()
    End Sub

    ''' <summary>The treatment plan tab (removed by the code at load): its chart takes the teeth and draws the works.</summary>
    Public Sub TreatmentInit(ByVal LoadTeeth As Boolean, ByVal Draw As Boolean)
        If LoadTeeth Then objTreat.LoadToothCollection(PubToothCollection)
        If Draw Then objTreat.DrawPatientTreatment()
    End Sub
End Class
