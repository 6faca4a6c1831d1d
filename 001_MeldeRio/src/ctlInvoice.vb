' Edits a single invoice inside a host form. It loads the series and payment-method lookups, then
' fills the editors either with defaults for a new invoice or from an invoice loaded into the
' private cInvoice, and lets that invoice's Status decide which buttons show and which fields stay
' editable. Patient and treatment choices arrive from picker forms through the IEpilogiAstheni and
' IEpilogiApoLista property setters, which fill the patient fields and append grid lines. Save and
' issue copy the editors back into cInvoice with FillInvoiceLibWithFormData before calling its
' persistence methods; when e-invoicing is on, issuing and voiding also transmit the invoice and
' store the returned identifiers. Any edit after initialisation sets IsDirty, and most commands
' refresh the open invoice and patient lists before closing the host form.
Imports MainWrk
Imports Invoice
Imports DevExpress.XtraEditors

Public Class ctlInvoice
    Implements IEpilogiAstheni, IEpilogiApoLista(Of cTreatmentWork)
    ''' <summary>
    ''' Holds the invoice being edited and shares the application's database object, assigned in the
    ''' constructor. Its Status drives visibility and editability, and it decides which issue or
    ''' void path runs.
    ''' </summary>
    Private InvoiceLib As cInvoice
    ''' <summary>
    ''' Set by DataChanged on any editor or grid change. Reset to False at the end of each
    ''' initialisation and after a successful save or issue.
    ''' </summary>
    Public Property IsDirty As Boolean

    Public Sub New()
        InitializeComponent()
        InvoiceLib = New cInvoice
        InvoiceLib.objDB = PubObjDB
        ' The items grid lives inside a child control, so its change events are wired here rather
        ' than with Handles; both handlers only mark the form dirty.
        AddHandler CtlInvoiceItems1.GridView1.RowCountChanged, AddressOf InvoiceItems_RowCountChanged
        AddHandler CtlInvoiceItems1.GridView1.CellValueChanged, AddressOf InvoiceItems_CellValueChanged
    End Sub

    ''' <summary>
    ''' Fills the series table from the database and binds it to the lookup, showing NAME and
    ''' storing ID. It must run before any EditValue is set on the lookup, because the lookup
    ''' resolves that value against these rows.
    ''' </summary>
    Private Sub InitLookUpEditSeriesType()
        InvoiceLib.LoadSeriesTable(DsSeries1.SERIES)
        With Me.LookUpEditSeriesType.Properties
            .DataSource = DsSeries1.SERIES
            .DisplayMember = DsSeries1.SERIES.NAMEColumn.ColumnName
            .ValueMember = DsSeries1.SERIES.IDColumn.ColumnName
            .ForceInitialize()
        End With
    End Sub

    Private Sub InitLookUpEditPaymentMethods()
        InvoiceLib.LoadPaymentMethodsTable(DsPaymentMethods1.PAYMENT_METHODS)
        With Me.LookUpEditPaymentMethods.Properties
            .DataSource = DsPaymentMethods1.PAYMENT_METHODS
            .DisplayMember = DsPaymentMethods1.PAYMENT_METHODS.NAMEColumn.ColumnName
            .ValueMember = DsPaymentMethods1.PAYMENT_METHODS.IDColumn.ColumnName
            .ForceInitialize()
        End With
    End Sub

    ''' <summary>
    ''' Picks the first series row whose DEFAULT column is 1. GetUpperBound(0) is -1 for an empty
    ''' result, so the test means at least one match; with no match the lookup stays empty, and with
    ''' several the order returned by Select decides.
    ''' </summary>
    Private Sub SelectDefaultSeries()
        Dim rows() As DataRow
        rows = DsSeries1.SERIES.Select("DEFAULT = 1")
        If rows.GetUpperBound(0) >= 0 Then
            Dim row As dsSeries.SERIESRow
            row = rows(0)
            Me.LookUpEditSeriesType.EditValue = row.ID
        End If
    End Sub

    ''' <summary>
    ''' Same rule as SelectDefaultSeries, applied to the payment methods table.
    ''' </summary>
    Private Sub SelectDefaultPaymentMethod()
        Dim rows() As DataRow
        rows = DsPaymentMethods1.PAYMENT_METHODS.Select("DEFAULT = 1")
        If rows.GetUpperBound(0) >= 0 Then
            Dim row As dsPaymentMethods.PAYMENT_METHODSRow
            row = rows(0)
            Me.LookUpEditPaymentMethods.EditValue = row.ID
        End If
    End Sub

    ''' <summary>
    ''' Adds one line for the default invoice treatment, if one exists, with quantity 1, no discount
    ''' and a zero VAT total; the EpilegmeniEgrafi setter builds lines of the same shape.
    ''' </summary>
    Private Sub LoadDefaultTreatment()
        Dim objTreatmentWork = cTreatmentWork.GetDefaultInvoiceTreatment(PubObjDB)
        If objTreatmentWork IsNot Nothing Then
            With Me.CtlInvoiceItems1
                Dim objLine As New InvoiceLine
                objLine.TreatmentID = objTreatmentWork.ID
                objLine.ItemDescription = objTreatmentWork.Description
                objLine.ItemNetPrice = objTreatmentWork.Price
                objLine.Discount = 0
                objLine.Quantity = 1
                objLine.VatTotal = 0
                .AddNewTreatment(objLine)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Prepares an empty invoice: each lookup is bound before its default is chosen, print notes
    ''' come from the practice settings and the issue date is now. A patient is attached only when
    ''' PatientID has a value; he is loaded with his balance here, which is why the
    ''' FromInvoiceObject source lets the setter skip its reload.
    ''' </summary>
    Public Sub InitAsNewRecord(ByRef PatientID As Integer?)
        InitLookUpEditSeriesType()
        SelectDefaultSeries()
        InitLookUpEditPaymentMethods()
        SelectDefaultPaymentMethod()
        LoadDefaultTreatment()
        Me.MemoEditPrintNotes.Text = PubPracticeInfo.PrintNotes
        Me.DateEditIssueDate.EditValue = Now

        SetControlsStatusAndVisibility()

        'If Patient ID has value
        If PatientID.HasValue Then
            Dim objPatient As New cAsthenis(PubObjDB)
            objPatient.LoadPatientInfoWithAccountBalance(PatientID.Value)
            Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject) = objPatient
        End If

        ' Setting the editors above fires Control_EditValueChanged and the grid events, so the
        ' dirty flag has to be cleared last.
        Me.IsDirty = False
    End Sub

    ''' <summary>
    ''' Opens a saved invoice. The lookups are bound first so that FillFormWithObjectData can select
    ''' the stored series and payment method by ID; no defaults are applied, because every value
    ''' comes from the loaded invoice.
    ''' </summary>
    Public Sub InitAsExistingRecord(ByVal InvoiceID As Integer)
        InitLookUpEditSeriesType()
        InitLookUpEditPaymentMethods()
        PubPracticeInfo.LoadPracticeInfoData()
        InvoiceLib.Load(InvoiceID)
        FillFormWithObjectData()

        SetControlsStatusAndVisibility()

        ' As in InitAsNewRecord, filling the editors marks the form dirty, hence the reset at the
        ' end.
        Me.IsDirty = False
    End Sub

    ''' <summary>
    ''' Recomputes buttons, read-only state and the status text from InvoiceLib.Status; each
    ''' initialisation calls it so the form matches the new or loaded invoice.
    ''' </summary>
    Private Sub SetControlsStatusAndVisibility()
        SetControlsVisibility()
        SetControlsState()
        Me.txtStatus.EditValue = cInvoice.GetInvoiceStatusString(Me.InvoiceLib.Status, rm)
    End Sub

    Private Sub SetControlsVisibility()
        With Me.InvoiceLib
            ' Each command shows only in the statuses where it applies: for example, ExistingDraft
            ' shows Issue and Delete, while IssuedEInvoice shows Print and Cancel.
            SetLayoutItemVisibility(LayoutControlItemBtnIssueInvoice, .Status = InvoiceStatus.NewDraft OrElse .Status = InvoiceStatus.ExistingDraft OrElse .Status = InvoiceStatus.PendingEInvoice)
            SetLayoutItemVisibility(LayoutControlItemBtnPrint, .Status = InvoiceStatus.IssuedInvoice OrElse .Status = InvoiceStatus.IssuedEInvoice OrElse .Status = InvoiceStatus.VoidedInvoice)
            SetLayoutItemVisibility(LayoutControlItemBtnDelete, .Status = InvoiceStatus.ExistingDraft)
            SetLayoutItemVisibility(LayoutControlItemBtnCancelInvoice, .Status = InvoiceStatus.IssuedInvoice OrElse .Status = InvoiceStatus.PendingEInvoice OrElse .Status = InvoiceStatus.IssuedEInvoice)

            ' A cancelled e-invoice keeps this panel visible, because its cancellation MARK is
            ' set.
            Dim ShowEInvoiceInfoPanel As Boolean = .EInvoiceMARK.HasValue OrElse .EInvoiceCancelationMARK.HasValue OrElse Not String.IsNullOrEmpty(.EInvoiceUID)
            SetLayoutItemVisibility(LayoutControlItemMark, ShowEInvoiceInfoPanel)
            SetLayoutItemVisibility(LayoutControlItemUID, ShowEInvoiceInfoPanel)

            SetLayoutItemVisibility(LayoutControlItemQrUrl, .EInvoiceQrUrl IsNot Nothing)

        End With
    End Sub

    ''' <summary>
    ''' Only NewDraft and ExistingDraft leave the header, patient buttons, charge option, item grid
    ''' and print notes editable. The private notes memo is never set read-only, so it stays
    ''' editable in every status, which matches the private-notes-only save in btnSaveDraft_Click.
    ''' </summary>
    Private Sub SetControlsState()
        With Me.InvoiceLib
            Dim FieldsRestrictedForEditing As Boolean = Not (.Status = InvoiceStatus.NewDraft OrElse .Status = InvoiceStatus.ExistingDraft)
            Me.LookUpEditSeriesType.Properties.ReadOnly = FieldsRestrictedForEditing
            Me.DateEditIssueDate.Properties.ReadOnly = FieldsRestrictedForEditing
            Me.LookUpEditPaymentMethods.Properties.ReadOnly = FieldsRestrictedForEditing

            Dim btnChoosePatient As DevExpress.XtraEditors.Controls.EditorButton
            For Each btnChoosePatient In Me.txtProepilegmenosAsthenis.Properties.Buttons
                btnChoosePatient.Enabled = Not FieldsRestrictedForEditing
            Next

            Me.CheckEditChargePatient.Enabled = Not FieldsRestrictedForEditing
            Me.btnAddTreatment.Enabled = Not FieldsRestrictedForEditing
            If FieldsRestrictedForEditing = True Then
                Me.txtProepilegmenosAsthenis.Cursor = Cursors.Default
            End If

            Me.CtlInvoiceItems1.EditableGrid = Not FieldsRestrictedForEditing
            Me.MemoEditPrintNotes.Properties.ReadOnly = FieldsRestrictedForEditing
        End With
    End Sub

    ''' <summary>
    ''' Copies the loaded invoice into the editors. After the series and payment method are selected
    ''' by ID, the selected lookup row's NAME is overwritten with the name stored on the invoice, so
    ''' the form shows the recorded value even if the table entry has changed since. This relies on
    ''' both IDs being present in the loaded tables, because GetSelectedDataRow is cast without a
    ''' check.
    ''' </summary>
    Private Sub FillFormWithObjectData()
        With Me.InvoiceLib

            Me.LookUpEditSeriesType.EditValue = .SeriesID
            Me.txtSerialNumber.EditValue = .SerialNumber

            Me.DateEditIssueDate.DateTime = .IssueDate
            Me.LookUpEditPaymentMethods.EditValue = .PaymentMethodID

            Me.txtMark.EditValue = .EInvoiceMARK
            Me.txtUID.EditValue = .EInvoiceUID
            Me.HyperLinkEditQrUrl.EditValue = .EInvoiceQrUrl

            'Update DataSource with actual values
            CType(CType(Me.LookUpEditSeriesType.GetSelectedDataRow, DataRowView).Row, dsSeries.SERIESRow).NAME = .SeriesName
            Me.txtSeriesAbbreviation.Text = .SeriesAbbreviation
            CType(CType(Me.LookUpEditPaymentMethods.GetSelectedDataRow, DataRowView).Row, dsPaymentMethods.PAYMENT_METHODSRow).NAME = .PaymentMethodName

            'Set the Patient object
            If Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject) Is Nothing Then
                ' The patient is fetched only when none is set yet, so refilling after an issue
                ' keeps the current patient. The text fields below then replace the setter's
                ' values with the name, VAT number and address stored on the invoice.
                Dim objPatient As New cAsthenis(PubObjDB)
                objPatient.LoadPatientInfoWithAccountBalance(.PatientID)
                Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject) = objPatient
            End If
            Me.txtProepilegmenosAsthenis.EditValue = .PatientFullName
            Me.txtPatientVAT.EditValue = .PatientVatNumber
            Me.txtPatientAddress.EditValue = .PatientAddress

            ' The grid is cleared first so that a refill after issuing does not duplicate the
            ' lines.
            Me.CtlInvoiceItems1.RemoveAllInvoiceLines()
            Me.CtlInvoiceItems1.AddInvoiceLines(.InvoiceLines)

            Me.MemoEditPrintNotes.EditValue = .PrintNotes
            Me.MemoEditPrivateNotes.EditValue = .PrivateNotes
        End With
    End Sub

    ''' <summary>
    ''' Keeps the abbreviation box in step with the selected series; Control_EditValueChanged also
    ''' handles this event.
    ''' </summary>
    Private Sub LookUpEditSeriesType_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditSeriesType.EditValueChanged
        Dim objSeries As dsSeries.SERIESRow = CType(Me.LookUpEditSeriesType.GetSelectedDataRow, DataRowView).Row
        Me.txtSeriesAbbreviation.Text = objSeries.ABBREVIATION
    End Sub


    'Patient Service handling
    Private Sub btnAddTreatment_Click(sender As Object, e As EventArgs) Handles btnAddTreatment.Click
        ' Opens the treatment picker with this control as the receiver; a chosen treatment comes
        ' back through the EpilegmeniEgrafi setter.
        LoadListTreatmentWorksSelector(FindForm, Me)
    End Sub

    Private _EpilegmeniEgrafi As cTreatmentWork
    ''' <summary>
    ''' Every non-Nothing value assigned appends a new grid line, so choosing the same treatment
    ''' twice gives two lines; Nothing is only stored.
    ''' </summary>
    Public Property EpilegmeniEgrafi As cTreatmentWork Implements IEpilogiApoLista(Of cTreatmentWork).EpilegmeniEgrafi
        Get
            Return _EpilegmeniEgrafi
        End Get
        Set(Value As cTreatmentWork)
            _EpilegmeniEgrafi = Value
            If Value IsNot Nothing Then
                With CtlInvoiceItems1
                    Dim objLine As New InvoiceLine
                    objLine.TreatmentID = Value.ID
                    objLine.ItemDescription = Value.Description
                    objLine.ItemNetPrice = Value.Price
                    objLine.Discount = 0
                    objLine.Quantity = 1
                    objLine.VatTotal = 0
                    .AddNewTreatment(objLine)
                End With
            End If
        End Set
    End Property

    'Patient handling
    Private m_EpilegmenosAsthenis As cAsthenis
    ''' <summary>
    ''' The intCaller argument matters only in the setter; reads ignore it.
    ''' </summary>
    Public Property EpilegmenosAsthenis(Optional ByVal intCaller As modEnums.Source = modEnums.Source.NotSpecified) As cAsthenis Implements IEpilogiAstheni.EpilegmenosAsthenis
        Get
            Return m_EpilegmenosAsthenis
        End Get
        Set(ByVal Value As cAsthenis)
            ' Every source but FromInvoiceObject (a patient already loaded with his balance) reloads
            ' the patient and his account balance: the picker and the patient record hand him back
            ' without it.
            If Value IsNot Nothing AndAlso intCaller <> modEnums.Source.FromInvoiceObject Then
                Value.LoadPatientInfoWithAccountBalance(Value.ID)
            End If

            m_EpilegmenosAsthenis = Value
            'This is used for notification-email purposes.
            PubEpilegmenosAsthenis = Value

            If Value IsNot Nothing Then
                Me.txtProepilegmenosAsthenis.Text = m_EpilegmenosAsthenis.GetFullName
                Me.txtPatientVAT.Text = m_EpilegmenosAsthenis.AFM
                Me.txtPatientAddress.Text = m_EpilegmenosAsthenis.GetFullAddress

                ' The charge option follows the balance: a balance of 50 leaves it unchecked,
                ' while a balance of 0 or -20 checks it.
                Dim curAccountBalance As Decimal = m_EpilegmenosAsthenis.GetAccountBalance()
                Me.TextEditPatientBalance.Text = String.Format("{0:C}", curAccountBalance)
                Me.CheckEditChargePatient.Checked = (curAccountBalance <= 0)
            Else
                ' With no patient, the name box shows a localised prompt, and the charge option
                ' keeps its previous state.
                Me.txtProepilegmenosAsthenis.Text = rm.GetString("CLICK_HERE_SELECT_PATIENT")
                Me.txtPatientVAT.Text = String.Empty
                Me.txtPatientAddress.Text = String.Empty
                Me.TextEditPatientBalance.Text = String.Empty
            End If

        End Set
    End Property

    ''' <summary>
    ''' Delete clears the patient. Glyph opens the current patient's record or, when there is none,
    ''' the patient picker. Plus creates a new patient with this control as caller. SetControlsState
    ''' disables these buttons outside drafts, so no status check is made here.
    ''' </summary>
    Private Sub txtProepilegmenosAsthenis_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtProepilegmenosAsthenis.ButtonPressed
        Try
            Cursor.Current = Cursors.WaitCursor
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                EpilegmenosAsthenis(modEnums.Source.Other) = Nothing
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                If EpilegmenosAsthenis(modEnums.Source.Other) IsNot Nothing Then
                    LoadPatient(EpilegmenosAsthenis(modEnums.Source.Other).ID, True, True, Me)
                Else
                    SelectPatientForTheInvoice()
                End If
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                AddNewPatient(True, Me)
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A click on the text area itself does nothing. Only a hit on an editor button opens the
    ''' picker, and only while the invoice is a draft.
    ''' </summary>
    Private Sub txtProepilegmenosAsthenis_MouseClick(sender As Object, e As MouseEventArgs) Handles txtProepilegmenosAsthenis.MouseClick
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim myEdit As DevExpress.XtraEditors.ButtonEdit = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim vi As DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo = TryCast(myEdit.GetViewInfo(), DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo)
            Dim hi As DevExpress.XtraEditors.ViewInfo.EditHitInfo = vi.CalcHitInfo(New Point(e.X, e.Y))
            If hi.HitTest = DevExpress.XtraEditors.ViewInfo.EditHitTest.Button Then
                Dim SelectPatientAllowed As Boolean = (Me.InvoiceLib.Status = InvoiceStatus.NewDraft OrElse Me.InvoiceLib.Status = InvoiceStatus.ExistingDraft)
                If SelectPatientAllowed Then
                    SelectPatientForTheInvoice()
                End If
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows the patient list modally in selection mode and disposes the form once the dialog
    ''' closes. Me is passed as ICaller; it is the IEpilogiAstheni implementation whose setter fills
    ''' the patient fields.
    ''' </summary>
    Private Sub SelectPatientForTheInvoice()
        Dim myForm As New frmListAstheneis()
        myForm.ICaller = Me
        myForm.StartPosition = FormStartPosition.CenterScreen
        myForm.CtlListAstheneis1.InitControl(modEnums.ListType.ListAstheneisForSelection)
        myForm.ShowDialog()
        myForm.Dispose()
    End Sub

    ''' <summary>
    ''' Checks in a fixed order and stops at the first failure: patient, payment method, a VAT
    ''' number for Sale or SaleOnBehalfOfThirdParty series while still a draft, then at least one
    ''' line. The editor at fault is tinted orange only while its message box is open.
    ''' </summary>
    Private Function ValidateInvoice() As Boolean
        If Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject) Is Nothing Then
            Me.txtProepilegmenosAsthenis.BackColor = Color.Orange
            XtraMessageBox.Show(rm.GetString("PLEASE_SELECT_PATIENT_FOR_INVOICE"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtProepilegmenosAsthenis.ResetBackColor()
            Return False

        ElseIf Me.LookUpEditPaymentMethods.EditValue Is Nothing Then
            Me.LookUpEditPaymentMethods.BackColor = Color.Orange
            XtraMessageBox.Show(rm.GetString("PLEASE_SELECT_PAYMENT_METHOD"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.LookUpEditPaymentMethods.ResetBackColor()
            Me.LookUpEditPaymentMethods.Focus()
            Return False

        ElseIf (Me.LookUpEditSeriesType.GetColumnValue(DsSeries1.SERIES.E_INVOICE_TYPEColumn.ColumnName) = InvoiceTypeEnum.Sale OrElse Me.LookUpEditSeriesType.GetColumnValue(DsSeries1.SERIES.E_INVOICE_TYPEColumn.ColumnName) = InvoiceTypeEnum.SaleOnBehalfOfThirdParty) AndAlso Me.txtPatientVAT.Text.Trim = String.Empty AndAlso (Me.InvoiceLib.Status = InvoiceStatus.NewDraft Or Me.InvoiceLib.Status = InvoiceStatus.ExistingDraft) Then
            XtraMessageBox.Show(rm.GetString("PLEASE_FILL_VAT"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Opens the patient record so the missing VAT number can be entered; the invoice is
            ' not saved.
            LoadPatient(Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).ID, True, True, Me)
            Return False

        ElseIf Me.CtlInvoiceItems1.GetInvoiceLines.Count = 0 Then
            XtraMessageBox.Show(rm.GetString("PLEASE_ADD_AT_LEAST_ONE_SERVICE"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.btnAddTreatment.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    'Command buttons
    Private Sub btnIssueInvoice_Click(sender As Object, e As EventArgs) Handles btnIssueInvoice.Click
        ' Validation runs before the Try, so a failed check leaves the form open; every path past
        ' this point closes the host form in Finally.
        If ValidateInvoice() = False Then
            Exit Sub
        End If

        Try
            Cursor.Current = Cursors.WaitCursor

            ' The form is copied into InvoiceLib before any status branch runs, including a
            ' PendingEInvoice resend.
            FillInvoiceLibWithFormData()

            'Flag that indicates whether to display an invoice print preview.
            'This flag is set to False when e-Invoicing is activated and transmission of e-Invoice to AADE failed.
            Dim DisplayPrintPreview As Boolean = False

            ' With e-invoicing on, a draft is first made a pending e-invoice and then transmitted,
            ' while a PendingEInvoice is only resent.
            If PubPracticeInfo.IsEInvoiceActivated Then
                If InvoiceLib.Status = InvoiceStatus.NewDraft Then
                    InvoiceLib.IssueNewPendingEInvoice(CheckEditChargePatient.Checked)
                    DisplayPrintPreview = SendEInvoice()

                ElseIf InvoiceLib.Status = InvoiceStatus.ExistingDraft Then
                    InvoiceLib.IssuePendingEInvoiceFromDraft(CheckEditChargePatient.Checked)
                    DisplayPrintPreview = SendEInvoice()

                ElseIf InvoiceLib.Status = InvoiceStatus.PendingEInvoice Then
                    DisplayPrintPreview = SendEInvoice()

                Else
                    XtraMessageBox.Show(rm.GetString("CANNOT_PERFORM_OPERATION"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Else

                ' Without e-invoicing, drafts are issued directly and always previewed, and any
                ' other status is refused.
                If InvoiceLib.Status = InvoiceStatus.NewDraft Then
                    InvoiceLib.IssueNewInvoice(CheckEditChargePatient.Checked)
                    DisplayPrintPreview = True

                ElseIf InvoiceLib.Status = InvoiceStatus.ExistingDraft Then
                    InvoiceLib.IssueInvoiceFromDraft(CheckEditChargePatient.Checked)
                    DisplayPrintPreview = True

                Else
                    XtraMessageBox.Show(rm.GetString("CANNOT_PERFORM_OPERATION"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            End If

            ' Reloads the editors from InvoiceLib so that values it holds after issuing, such as
            ' the serial number and e-invoice fields, show before the preview.
            FillFormWithObjectData()
            Me.IsDirty = False
            ReloadInvoicesListData()
            ReloadPatientChargesPaymentsAndRecalls()

            If DisplayPrintPreview = True Then
                DisplayInvoicePrintPreview()
            End If

        Catch ex As Net.WebException
            'Communication error
            HandleWebException(ex)
            ' The lists are refreshed even on failure, because an Issue call may already have
            ' completed before the transmission failed.
            ReloadInvoicesListData()
            ReloadPatientChargesPaymentsAndRecalls()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
            ReloadInvoicesListData()
            ReloadPatientChargesPaymentsAndRecalls()

        Finally
            Cursor.Current = Cursors.Default
            FindForm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Drafts are validated, copied from the form, and then inserted or updated; for any other
    ''' status only the private notes are saved, matching the one memo SetControlsState leaves
    ''' editable. An Exit Sub inside the Try still passes through Finally to reset the cursor, and
    ''' the form stays open.
    ''' </summary>
    Private Sub btnSaveDraft_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try
            Cursor.Current = Cursors.WaitCursor

            If ValidateInvoice() = False Then
                Exit Sub
            End If

            If InvoiceLib.Status = InvoiceStatus.NewDraft Then
                FillInvoiceLibWithFormData()
                InvoiceLib.InsertDraftInvoice()

            ElseIf InvoiceLib.Status = InvoiceStatus.ExistingDraft Then
                FillInvoiceLibWithFormData()
                InvoiceLib.UpdateDraftInvoice()

            Else
                InvoiceLib.PrivateNotes = Me.MemoEditPrivateNotes.EditValue
                InvoiceLib.UpdatePrivateNotesOnly()
            End If

            Me.IsDirty = False
            ReloadInvoicesListData()
            FindForm.Close()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            DisplayInvoicePrintPreview()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the printable invoice from the practice data and InvoiceLib, then shows it in a modal
    ''' report window. E-mail defaults come from the practice settings and the patient's address, so
    ''' a patient must be set.
    ''' </summary>
    Private Sub DisplayInvoicePrintPreview()
        Dim objCustomerInvoice As CustomerInvoice = InvoiceHelper.GetCustomerInvoice(PubPracticeInfo, InvoiceLib)

        Dim objPrintTool As InvoiceReport
        objPrintTool = New InvoiceReport
        objPrintTool.SetCustomerInvoice(objCustomerInvoice)
        objPrintTool.SetEmailSettings(EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).EMail, PubPracticeInfo.InvoiceEmailSubject, PubPracticeInfo.InvoiceEmailBody, objCustomerInvoice)

        Dim objFrm As New frmReportContainer()
        objFrm.Text = rm.GetString("INVOICE_PRINTING")
        objFrm.SetReport(objPrintTool)
        objFrm.CreateReport()
        objFrm.ShowDialog()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        FindForm.Close()
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. Ordinary issued invoices and pending e-invoices are voided
    ''' locally only, while an issued e-invoice is voided locally only after the cancellation is
    ''' accepted. Whatever the outcome, Finally refreshes the patient's charges and closes the host
    ''' form.
    ''' </summary>
    Private Sub btnVoidInvoice_Click(sender As Object, e As EventArgs) Handles btnVoidInvoice.Click

        If XtraMessageBox.Show(rm.GetString("Q_VOID_INVOICE"), PubAppName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Try
            Cursor.Current = Cursors.WaitCursor

            If InvoiceLib.Status = InvoiceStatus.IssuedInvoice OrElse InvoiceLib.Status = InvoiceStatus.PendingEInvoice Then
                InvoiceLib.VoidInvoice()
                ReloadInvoicesListData()
            ElseIf InvoiceLib.Status = InvoiceStatus.IssuedEInvoice Then
                If VoidEInvoice() = True Then
                    ReloadInvoicesListData()
                End If
            End If

        Catch ex As Net.WebException
            'Communication error
            HandleWebException(ex)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")

        Finally
            Cursor.Current = Cursors.Default
            ReloadPatientChargesPaymentsAndRecalls()
            FindForm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the invoice after confirmation; the button is shown only for ExistingDraft. On an
    ''' error the form stays open.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        If XtraMessageBox.Show(rm.GetString("Q_DELETE_INVOICE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Try
            Cursor.Current = Cursors.WaitCursor
            InvoiceLib.DeleteInvoice()
            ReloadInvoicesListData()
            FindForm.Close()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Transmits the invoice built from the practice data and InvoiceLib, using the practice's
    ''' e-invoice credentials and sandbox setting. On an error code it returns False and leaves
    ''' InvoiceLib as the preceding Issue call left it. Otherwise the MARK, UID and QR URL are
    ''' stored on InvoiceLib before IssueEInvoiceFromPending is called.
    ''' </summary>
    Private Function SendEInvoice() As Boolean
        Dim objCustomerInvoice As CustomerInvoice = InvoiceHelper.GetCustomerInvoice(PubPracticeInfo, InvoiceLib)
        Dim InvoiceMngr As New InvoiceManager
        InvoiceMngr.AADE_UserID = PubPracticeInfo.EInvoiceUserName
        InvoiceMngr.AADE_ApiSubscriptionKey = PubPracticeInfo.EInvoiceApiToken
        InvoiceMngr.SandboxMode = PubPracticeInfo.EInvoiceSandbox
        Dim transmissionResult As InvoiceTransmissionResult = InvoiceMngr.GenerateInvoiceXmlAndSendToMyData(objCustomerInvoice)

        If transmissionResult.ErrorCode.HasValue Then
            DisplayEInvoiceTransmissionError(transmissionResult)
            Return False
        Else
            InvoiceLib.EInvoiceMARK = transmissionResult.InvoiceMark
            InvoiceLib.EInvoiceUID = transmissionResult.InvoiceUid
            InvoiceLib.EInvoiceQrUrl = transmissionResult.QrUrl

            InvoiceLib.IssueEInvoiceFromPending()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Mirrors SendEInvoice for cancellation. On success the cancellation MARK is stored before
    ''' InvoiceLib.VoidEInvoice; on an error code nothing on InvoiceLib changes and False is
    ''' returned.
    ''' </summary>
    Private Function VoidEInvoice() As Boolean
        Dim objCustomerInvoice As CustomerInvoice = InvoiceHelper.GetCustomerInvoice(PubPracticeInfo, InvoiceLib)
        Dim InvoiceMngr As New InvoiceManager
        InvoiceMngr.AADE_UserID = PubPracticeInfo.EInvoiceUserName
        InvoiceMngr.AADE_ApiSubscriptionKey = PubPracticeInfo.EInvoiceApiToken
        InvoiceMngr.SandboxMode = PubPracticeInfo.EInvoiceSandbox

        Dim transmissionResult As InvoiceTransmissionResult = InvoiceMngr.VoidInvoice(objCustomerInvoice)

        If transmissionResult.ErrorCode.HasValue Then
            DisplayEInvoiceTransmissionError(transmissionResult)
            Return False
        Else

            InvoiceLib.EInvoiceCancelationMARK = transmissionResult.InvoiceCancelationMark
            InvoiceLib.VoidEInvoice()
            Return True
        End If
    End Function

    Private Sub DisplayEInvoiceTransmissionError(ByRef result As InvoiceTransmissionResult)
        ' The error code is the first format argument of the localised text, followed by a blank
        ' line and the returned error message.
        XtraMessageBox.Show(String.Format(rm.GetString("EINVOICE_TRANSMISSION_ERROR"), result.ErrorCode) & vbNewLine & vbNewLine & result.ErrorMessage, PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Refreshes charges and payments on the patient's form only when that form is open, and
    ''' refreshes the recall grid only for patients with PaymentRemind set.
    ''' </summary>
    Private Sub ReloadPatientChargesPaymentsAndRecalls()
        'Update patient payments and charges grid.
        'No need to refresh anything else, if patient object is null
        If Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject) Is Nothing Then
            Exit Sub
        End If

        Dim objFrm As frmAsthenis = GetfrmAsthenisIfLoaded(Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).ID)
        If objFrm IsNot Nothing Then
            objFrm.LoadCharges()
            objFrm.LoadPayments(False)

            'Update patient recall list
            If Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).PaymentRemind AndAlso PubFrmRecalls IsNot Nothing Then
                PubFrmRecalls.UpdateGridData(False)
            End If
        End If
    End Sub

    Private Sub ReloadInvoicesListData()
        ' The invoice list is reloaded only when its form is loaded.
        If PubFrmListInvoices IsNot Nothing Then
            PubFrmListInvoices.CtlListInvoices.LoadGridData(False)
        End If
    End Sub

    ''' <summary>
    ''' Copies the editors and the selected patient into InvoiceLib. Series and payment-method
    ''' values, including their e-invoice type columns, are read from the selected lookup rows, so
    ''' InvoiceLib keeps the names as they are at this moment. The patient must be set; both callers
    ''' run ValidateInvoice first.
    ''' </summary>
    Private Sub FillInvoiceLibWithFormData()
        With Me.InvoiceLib
            .SeriesID = Me.LookUpEditSeriesType.GetColumnValue(DsSeries1.SERIES.IDColumn.ColumnName)
            .SeriesName = Me.LookUpEditSeriesType.GetColumnValue(DsSeries1.SERIES.NAMEColumn.ColumnName)
            .SeriesAbbreviation = Me.LookUpEditSeriesType.GetColumnValue(DsSeries1.SERIES.ABBREVIATIONColumn.ColumnName)
            .EInvoiceInvoiceType = Me.LookUpEditSeriesType.GetColumnValue(DsSeries1.SERIES.E_INVOICE_TYPEColumn.ColumnName)

            .IssueDate = Me.DateEditIssueDate.DateTime
            .PaymentMethodID = Me.LookUpEditPaymentMethods.GetColumnValue(DsPaymentMethods1.PAYMENT_METHODS.IDColumn.ColumnName)
            .PaymentMethodName = Me.LookUpEditPaymentMethods.GetColumnValue(DsPaymentMethods1.PAYMENT_METHODS.NAMEColumn.ColumnName)
            .EInvoicePaymentMethodType = Me.LookUpEditPaymentMethods.GetColumnValue(DsPaymentMethods1.PAYMENT_METHODS.E_INVOICE_TYPEColumn.ColumnName)

            .PatientID = Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).ID
            .PatientFullName = Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).GetFullName()
            .PatientAddress = Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).Dieftinsi
            .PatientCity = Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).Poli
            .PatientVatNumber = Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).AFM
            .PatientProfession = Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).Epagelma
            .PatientPhoneNumber = Me.EpilegmenosAsthenis(modEnums.Source.FromInvoiceObject).GetMainPhoneNumber

            ' The grid's lines replace whatever lines InvoiceLib held before.
            .InvoiceLines = Me.CtlInvoiceItems1.GetInvoiceLines()

            .PrintNotes = Me.MemoEditPrintNotes.Text
            .PrivateNotes = Me.MemoEditPrivateNotes.Text
        End With
    End Sub

    Private Sub InvoiceItems_RowCountChanged(sender As Object, e As EventArgs)
        DataChanged()
    End Sub

    Private Sub InvoiceItems_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        DataChanged()
    End Sub

    ''' <summary>
    ''' Any edit to the header, patient or notes editors marks the form dirty; grid edits reach
    ''' DataChanged through the handlers wired in the constructor.
    ''' </summary>
    Private Sub Control_EditValueChanged(sender As Object, e As EventArgs) Handles DateEditIssueDate.EditValueChanged, txtProepilegmenosAsthenis.EditValueChanged, LookUpEditSeriesType.EditValueChanged, MemoEditPrintNotes.EditValueChanged, MemoEditPrivateNotes.EditValueChanged, LookUpEditPaymentMethods.EditValueChanged
        DataChanged()
    End Sub

    Private Sub DataChanged()
        Me.IsDirty = True
    End Sub

    Private Sub LayoutControlItemQrUrl_Click(sender As Object, e As EventArgs) Handles LayoutControlItemQrUrl.Click
        ' Clicking the QR layout item copies the URL to the clipboard, but only when one is shown.
        If Me.HyperLinkEditQrUrl.EditValue IsNot Nothing Then
            Clipboard.SetText(Me.HyperLinkEditQrUrl.EditValue.ToString)
        End If
    End Sub

End Class
