Imports Xunit
Imports DataWrk
Imports MainWrk
Imports Invoice

Public Class cInvoiceTests
    Private ReadOnly db As New cData(TestDb.Create("invoice"))

    ''' <summary>A draft of patient 1 in series 1 (last number 4) with two lines, 60 + 40.</summary>
    Private Function NewDraft() As cInvoice
        ' UPDATE OR INSERT puts series 1 at last number 4 whether or not its row already exists.
        ' The issued invoice is therefore expected to take number 5.
        db.ExecuteSQLArray({"UPDATE OR INSERT INTO SERIES (ID, NAME, ABBREVIATION, SERIAL_NUMBER) VALUES (1, 'Receipts', 'R', 4)",
                            "INSERT INTO ASTHENEIS (ID, ONOMA) VALUES (1, 'P1')"})
        Dim objInvoice As New cInvoice With {.objDB = db, .SeriesID = 1, .SeriesAbbreviation = "R", .IssueDate = New Date(2026, 3, 1), .PatientID = 1}
        objInvoice.InvoiceLines.Add(New InvoiceLine With {.ItemDescription = "Filling", .Quantity = 1, .ItemNetPrice = 60})
        ' The second line is 2 x 25 = 50 less its Discount of 10, giving 40. With the first line's
        ' 60, the draft totals 100, the charge the issue test expects on the patient.
        objInvoice.InvoiceLines.Add(New InvoiceLine With {.ItemDescription = "Cleaning", .Quantity = 2, .ItemNetPrice = 25, .Discount = 10})
        objInvoice.InsertDraftInvoice()
        Return objInvoice
    End Function

    Private Function Stored() As cInvoice
        Dim objInvoice As New cInvoice With {.objDB = db}
        ' Each test creates one draft, so the highest ID in INVOICES is that draft, reloaded fresh
        ' from the database.
        objInvoice.Load(CInt(db.ExecuteScalar("SELECT MAX(ID) FROM INVOICES")))
        Return objInvoice
    End Function

    Private Function PatientCharges() As Double
        ' Sums the charges whose host is of type Asthenis with host ID "1", the patient of the
        ' draft.
        Return New cCharge(db).Sum(modEnums.Hosts.Asthenis, "1")
    End Function

    <Fact>
    Public Sub IssuingADraftGivesItTheSeriesNextNumberAndChargesThePatientItsTotal()
        NewDraft().IssueInvoiceFromDraft(True)

        Dim objInvoice As cInvoice = Stored()
        Assert.Equal(modEnums.InvoiceStatus.IssuedInvoice, objInvoice.Status)
        ' Issuing moves the number from 4 to 5 both on the invoice and in SERIES. The series row
        ' keeps the last number handed out.
        Assert.Equal(New Integer?(5), objInvoice.SerialNumber)
        Assert.Equal(5, CInt(db.ExecuteScalar("SELECT SERIAL_NUMBER FROM SERIES WHERE ID = 1")))
        Assert.Equal(100.0, PatientCharges())
    End Sub

    <Fact>
    Public Sub VoidingAnIssuedInvoiceSetsTheVoidStatusAndRemovesItsCharge()
        NewDraft().IssueInvoiceFromDraft(True)

        Stored().VoidInvoice()

        Assert.Equal(modEnums.InvoiceStatus.VoidedInvoice, Stored().Status)
        ' After voiding, the patient's charges sum to 0, so the 100 charged on issue no longer
        ' counts.
        Assert.Equal(0.0, PatientCharges())
    End Sub

    <Fact>
    Public Sub DeletingADraftRemovesItWithItsLines()
        NewDraft().DeleteInvoice()

        ' RDB$DATABASE is Firebird's one-row system table, so the query returns one value: the
        ' count of invoices plus the count of lines. Both tables must be empty after the draft is
        ' deleted.
        Assert.Equal(0, CInt(db.ExecuteScalar("SELECT (SELECT COUNT(*) FROM INVOICES) + (SELECT COUNT(*) FROM INVOICE_LINES) FROM RDB$DATABASE")))
    End Sub
End Class
