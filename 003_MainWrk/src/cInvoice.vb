Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient
Imports Invoice

''' <summary>
''' A receipt or invoice (INVOICES with its INVOICE_LINES) through its states: a new draft, saved as
''' a draft and changed, issued with the next number of its series (a plain invoice, or a pending
''' e-invoice that becomes an issued e-invoice once the tax authority's service gives it a MARK),
''' and voided. Issuing with ChargePatient also charges the patient's account (CHARGES, linked by
''' INVOICE_ID) with the invoice's total; voiding removes that charge.
''' </summary>
Public Class cInvoice
    ''' <summary>INVOICES.ID, 0 while the invoice is a new draft.</summary>
    Private m_ID As Integer

    Public Property objDB As cData
    Public Property Status As modEnums.InvoiceStatus = modEnums.InvoiceStatus.NewDraft
    Public Property SeriesID As Integer
    Public Property SeriesName As String
    Public Property SeriesAbbreviation As String
    ''' <summary>The number the series gave the invoice on issue; Nothing for a draft.</summary>
    Public Property SerialNumber As Integer?
    Public Property IssueDate As Date
    Public Property PaymentMethodID As Integer
    Public Property PaymentMethodName As String
    Public Property PatientID As Integer
    Public Property PatientFullName As String
    Public Property PatientAddress As String
    Public Property PatientCity As String
    Public Property PatientVatNumber As String
    Public Property PatientProfession As String
    Public Property PatientPhoneNumber As String
    ''' <summary>The series' e-invoice type (SERIES.E_INVOICE_TYPE) when the invoice was saved.</summary>
    Public Property EInvoiceInvoiceType As InvoiceTypeEnum
    ''' <summary>The payment method's e-invoice code (PAYMENT_METHODS.E_INVOICE_TYPE) when the invoice was saved.</summary>
    Public Property EInvoicePaymentMethodType As Integer
    Public Property EInvoiceMARK As Long?
    Public Property EInvoiceUID As String
    Public Property EInvoiceQrUrl As String
    Public Property EInvoiceCancelationMARK As Long?
    Public Property InvoiceLines As New List(Of InvoiceLine)
    ''' <summary>Notes printed on the invoice.</summary>
    Public Property PrintNotes As String
    ''' <summary>Notes for the practice only; they stay editable after issue.</summary>
    Public Property PrivateNotes As String

    ''' <summary>Loads the invoice of that ID with its lines.</summary>
    Public Sub Load(ByVal InvoiceID As Integer)
        Dim r As DataRow = objDB.GetDataSet("SELECT * FROM INVOICES WHERE ID = @ID", {New FbParameter("@ID", InvoiceID)}).Tables(0).Rows(0)
        m_ID = InvoiceID
        Status = CType(CInt(r("STATUS")), modEnums.InvoiceStatus)
        SeriesID = Nz(r("SERIES_ID")) : SeriesName = Nz(r("SERIES_NAME")) : SeriesAbbreviation = Nz(r("SERIES_ABBREVIATION"))
        SerialNumber = Nz(r("SERIAL_NUMBER")) : IssueDate = Nz(r("ISSUE_DATE"))
        PaymentMethodID = Nz(r("PAYMENT_METHOD_ID")) : PaymentMethodName = Nz(r("PAYMENT_METHOD_NAME"))
        PatientID = Nz(r("PATIENT_ID")) : PatientFullName = Nz(r("PATIENT_FULL_NAME")) : PatientAddress = Nz(r("PATIENT_ADDRESS"))
        PatientCity = Nz(r("PATIENT_CITY")) : PatientVatNumber = Nz(r("PATIENT_VAT_NUMBER"))
        PatientProfession = Nz(r("PATIENT_PROFESSION")) : PatientPhoneNumber = Nz(r("PATIENT_PHONE_NUMBER"))
        EInvoiceInvoiceType = Nz(r("EINVOICE_INVOICE_TYPE")) : EInvoicePaymentMethodType = Nz(r("EINVOICE_PAYMENT_METHOD_TYPE"))
        EInvoiceMARK = Nz(r("EINVOICE_MARK")) : EInvoiceUID = Nz(r("EINVOICE_UID")) : EInvoiceQrUrl = Nz(r("EINVOICE_QR_URL"))
        EInvoiceCancelationMARK = Nz(r("EINVOICE_CANCELATION_MARK"))
        PrintNotes = Nz(r("PRINT_NOTES")) : PrivateNotes = Nz(r("PRIVATE_NOTES"))

        InvoiceLines = New List(Of InvoiceLine)
        For Each l As DataRow In objDB.GetDataSet("SELECT * FROM INVOICE_LINES WHERE INVOICE_ID = @ID ORDER BY ID", {New FbParameter("@ID", InvoiceID)}).Tables(0).Rows
            InvoiceLines.Add(New InvoiceLine With {.TreatmentID = Nz(l("TREATMENT_ID")), .ItemDescription = Nz(l("ITEM_DESCRIPTION")), .Quantity = Nz(l("QUANTITY")),
                                                   .ItemNetPrice = Nz(l("ITEM_NET_PRICE")), .Discount = Nz(l("DISCOUNT")), .VatTotal = Nz(l("VAT_TOTAL"))})
        Next
    End Sub

    ''' <summary>Fills the table with the series, in the order they were made.</summary>
    Public Sub LoadSeriesTable(ByVal Table As dsSeries.SERIESDataTable)
        FillTable(Table, "SELECT * FROM SERIES ORDER BY ID")
    End Sub

    ''' <summary>Fills the table with the payment methods, in the order they were made.</summary>
    Public Sub LoadPaymentMethodsTable(ByVal Table As dsPaymentMethods.PAYMENT_METHODSDataTable)
        FillTable(Table, "SELECT * FROM PAYMENT_METHODS ORDER BY ID")
    End Sub

    Public Sub InsertDraftInvoice()
        Save(modEnums.InvoiceStatus.ExistingDraft, False, False)
    End Sub

    Public Sub UpdateDraftInvoice()
        Save(modEnums.InvoiceStatus.ExistingDraft, False, False)
    End Sub

    ''' <summary>Saves only the private notes: the rest of an issued or voided invoice stays as it is.</summary>
    Public Sub UpdatePrivateNotesOnly()
        objDB.ExecuteSQL("UPDATE INVOICES SET PRIVATE_NOTES = @PRIVATE_NOTES WHERE ID = @ID", {New FbParameter("@PRIVATE_NOTES", PrivateNotes), New FbParameter("@ID", m_ID)})
    End Sub

    ''' <summary>Issues a new invoice; with ChargePatient the patient is charged its total.</summary>
    Public Sub IssueNewInvoice(ByVal ChargePatient As Boolean)
        Save(modEnums.InvoiceStatus.IssuedInvoice, True, ChargePatient)
    End Sub

    ''' <summary>Issues the saved draft; with ChargePatient the patient is charged its total.</summary>
    Public Sub IssueInvoiceFromDraft(ByVal ChargePatient As Boolean)
        Save(modEnums.InvoiceStatus.IssuedInvoice, True, ChargePatient)
    End Sub

    ''' <summary>
    ''' Stores a new invoice, numbered, as a pending e-invoice before it is sent to the service;
    ''' with ChargePatient the patient is charged its total.
    ''' </summary>
    Public Sub IssueNewPendingEInvoice(ByVal ChargePatient As Boolean)
        Save(modEnums.InvoiceStatus.PendingEInvoice, True, ChargePatient)
    End Sub

    ''' <summary>Numbers the saved draft as a pending e-invoice before it is sent to the service.</summary>
    Public Sub IssuePendingEInvoiceFromDraft(ByVal ChargePatient As Boolean)
        Save(modEnums.InvoiceStatus.PendingEInvoice, True, ChargePatient)
    End Sub

    ''' <summary>The service accepted the pending e-invoice: stores its MARK, UID and QR URL.</summary>
    Public Sub IssueEInvoiceFromPending()
        objDB.ExecuteSQL("UPDATE INVOICES SET STATUS = @STATUS, EINVOICE_MARK = @EINVOICE_MARK, EINVOICE_UID = @EINVOICE_UID, EINVOICE_QR_URL = @EINVOICE_QR_URL WHERE ID = @ID",
                         {New FbParameter("@STATUS", CInt(modEnums.InvoiceStatus.IssuedEInvoice)), Param("@EINVOICE_MARK", EInvoiceMARK),
                          Param("@EINVOICE_UID", EInvoiceUID), Param("@EINVOICE_QR_URL", EInvoiceQrUrl), New FbParameter("@ID", m_ID)})
        Status = modEnums.InvoiceStatus.IssuedEInvoice
    End Sub

    ''' <summary>Voids an issued or pending invoice locally and removes the charge its issue made.</summary>
    Public Sub VoidInvoice()
        Void()
    End Sub

    ''' <summary>The service cancelled the e-invoice: voids it with its cancellation MARK and removes its charge.</summary>
    Public Sub VoidEInvoice()
        Void()
    End Sub

    ''' <summary>Deletes the draft with its lines.</summary>
    Public Sub DeleteInvoice()
        InTransaction(Sub(Trans)
                          Run(Trans, "DELETE FROM INVOICE_LINES WHERE INVOICE_ID = @ID", New FbParameter("@ID", m_ID))
                          Run(Trans, "DELETE FROM INVOICES WHERE ID = @ID", New FbParameter("@ID", m_ID))
                      End Sub)
        m_ID = 0
        Status = modEnums.InvoiceStatus.NewDraft
    End Sub

    ''' <summary>The invoice status in the user's language (rm keys INVOICE_STATUS_*).</summary>
    Public Shared Function GetInvoiceStatusString(ByVal Status As modEnums.InvoiceStatus, ByVal rm As Resources.ResourceManager) As String
        Dim Keys As String() = {"INVOICE_STATUS_NEW_DRAFT", "INVOICE_STATUS_DRAFT", "INVOICE_STATUS_PENDING_EINVOICE", "INVOICE_STATUS_ISSUED",
                                "INVOICE_STATUS_ISSUED_EINVOICE", "INVOICE_STATUS_VOIDED", "INVOICE_STATUS_PROFORMA"}
        Return rm.GetString(Keys(CInt(Status)))
    End Function

    ''' <summary>
    ''' Stores the header and lines (a new invoice is inserted, a saved one updated) with NewStatus,
    ''' in one transaction. On issue (TakeSerialNumber) the series gives its next number; with
    ''' ChargePatient the patient's account is charged the invoice's total.
    ''' </summary>
    Private Sub Save(ByVal NewStatus As modEnums.InvoiceStatus, ByVal TakeSerialNumber As Boolean, ByVal ChargePatient As Boolean)
        Dim NewID As Integer = m_ID
        Dim Number As Integer? = SerialNumber
        InTransaction(
            Sub(Trans)
                'SERIES.SERIAL_NUMBER holds the last number given; the row stays locked until the commit.
                If TakeSerialNumber Then Number = CInt(Run(Trans, "UPDATE SERIES SET SERIAL_NUMBER = SERIAL_NUMBER + 1 WHERE ID = @ID RETURNING SERIAL_NUMBER", New FbParameter("@ID", SeriesID)))
                Dim Values As FbParameter() = {
                    New FbParameter("@STATUS", CInt(NewStatus)), New FbParameter("@SERIES_ID", SeriesID), Param("@SERIES_NAME", SeriesName),
                    Param("@SERIES_ABBREVIATION", SeriesAbbreviation), Param("@SERIAL_NUMBER", Number), New FbParameter("@ISSUE_DATE", IssueDate),
                    New FbParameter("@PATIENT_ID", PatientID), Param("@PATIENT_FULL_NAME", PatientFullName), Param("@PATIENT_ADDRESS", PatientAddress),
                    Param("@PATIENT_CITY", PatientCity), Param("@PATIENT_VAT_NUMBER", PatientVatNumber), Param("@PATIENT_PROFESSION", PatientProfession),
                    Param("@PATIENT_PHONE_NUMBER", PatientPhoneNumber), New FbParameter("@PAYMENT_METHOD_ID", PaymentMethodID),
                    Param("@PAYMENT_METHOD_NAME", PaymentMethodName), New FbParameter("@EINVOICE_INVOICE_TYPE", CInt(EInvoiceInvoiceType)),
                    New FbParameter("@EINVOICE_PAYMENT_METHOD_TYPE", EInvoicePaymentMethodType), Param("@PRINT_NOTES", PrintNotes), Param("@PRIVATE_NOTES", PrivateNotes)}
                Dim Columns As IEnumerable(Of String) = Values.Select(Function(p) p.ParameterName.Substring(1))
                If NewID = 0 Then
                    NewID = CInt(Run(Trans, "INSERT INTO INVOICES (" & String.Join(", ", Columns) & ") VALUES (" & String.Join(", ", Values.Select(Function(p) p.ParameterName)) & ") RETURNING ID", Values))
                Else
                    Run(Trans, "UPDATE INVOICES SET " & String.Join(", ", Columns.Select(Function(c) c & " = @" & c)) & " WHERE ID = @ID", Values.Concat({New FbParameter("@ID", NewID)}).ToArray)
                    Run(Trans, "DELETE FROM INVOICE_LINES WHERE INVOICE_ID = @ID", New FbParameter("@ID", NewID))
                End If
                For Each Line As InvoiceLine In InvoiceLines
                    Run(Trans, "INSERT INTO INVOICE_LINES (INVOICE_ID, TREATMENT_ID, ITEM_DESCRIPTION, QUANTITY, ITEM_NET_PRICE, DISCOUNT, VAT_TOTAL, NET_TOTAL, GROSS_TOTAL) " &
                               "VALUES (@INVOICE_ID, @TREATMENT_ID, @ITEM_DESCRIPTION, @QUANTITY, @ITEM_NET_PRICE, @DISCOUNT, @VAT_TOTAL, @NET_TOTAL, @GROSS_TOTAL)",
                        New FbParameter("@INVOICE_ID", NewID), New FbParameter("@TREATMENT_ID", Line.TreatmentID), Param("@ITEM_DESCRIPTION", Line.ItemDescription),
                        New FbParameter("@QUANTITY", Line.Quantity), New FbParameter("@ITEM_NET_PRICE", Line.ItemNetPrice), New FbParameter("@DISCOUNT", Line.Discount),
                        New FbParameter("@VAT_TOTAL", Line.VatTotal), New FbParameter("@NET_TOTAL", Line.NetTotal), New FbParameter("@GROSS_TOTAL", Line.GrossTotal))
                Next
                If ChargePatient Then
                    Run(Trans, "INSERT INTO CHARGES (""HOST"", HOSTID, TRANSACTIONDATE, THEVALUE, NOTES, INVOICE_ID) VALUES (@HOST, @HOSTID, @TRANSACTIONDATE, @THEVALUE, @NOTES, @INVOICE_ID)",
                        New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis)), New FbParameter("@HOSTID", PatientID), New FbParameter("@TRANSACTIONDATE", IssueDate),
                        New FbParameter("@THEVALUE", CDbl(InvoiceLines.Sum(Function(l) l.GrossTotal))), Param("@NOTES", SeriesAbbreviation & " " & Number.Value),
                        New FbParameter("@INVOICE_ID", NewID))
                End If
            End Sub)
        m_ID = NewID
        SerialNumber = Number
        Status = NewStatus
    End Sub

    Private Sub Void()
        InTransaction(Sub(Trans)
                          Run(Trans, "UPDATE INVOICES SET STATUS = @STATUS, EINVOICE_CANCELATION_MARK = @MARK WHERE ID = @ID",
                              New FbParameter("@STATUS", CInt(modEnums.InvoiceStatus.VoidedInvoice)), Param("@MARK", EInvoiceCancelationMARK), New FbParameter("@ID", m_ID))
                          Run(Trans, "DELETE FROM CHARGES WHERE INVOICE_ID = @ID", New FbParameter("@ID", m_ID))
                      End Sub)
        Status = modEnums.InvoiceStatus.VoidedInvoice
    End Sub

    Private Sub FillTable(ByVal Table As DataTable, ByVal sSQL As String)
        Table.Clear()
        Using Reader As IDataReader = objDB.GetDataReader(sSQL)
            Table.Load(Reader)
        End Using
    End Sub

    Private Sub InTransaction(ByVal Work As Action(Of FbTransaction))
        If objDB.Connection.State <> ConnectionState.Open Then objDB.Connection.Open()
        Using Trans As FbTransaction = objDB.Connection.BeginTransaction()
            Work(Trans)
            Trans.Commit()
        End Using
    End Sub

    Private Function Run(ByVal Trans As FbTransaction, ByVal sSQL As String, ByVal ParamArray Values() As FbParameter) As Object
        Using cmd As New FbCommand(sSQL, objDB.Connection, Trans)
            cmd.Parameters.AddRange(CType(Values, Array))
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A parameter whose Nothing value is stored as NULL.</summary>
    Private Shared Function Param(ByVal Name As String, ByVal Value As Object) As FbParameter
        Return New FbParameter(Name, If(Value, DBNull.Value))
    End Function

    ''' <summary>Nothing for a NULL column.</summary>
    Private Shared Function Nz(ByVal Value As Object) As Object
        Return If(IsDBNull(Value), Nothing, Value)
    End Function
End Class
