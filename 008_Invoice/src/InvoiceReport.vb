Imports DevExpress.XtraReports.UI

''' <summary>
''' The printed invoice or receipt (ctlInvoice shows it in frmReportContainer): the practice, the
''' document's series, number and date, the patient, one row a line with its net value, VAT and
''' total, the totals, the print notes and the e-invoice MARK, UID and QR URL. Its e-mail export
''' goes to the patient with the practice's invoice e-mail subject and body.
''' </summary>
Public Class InvoiceReport
    Inherits XtraReport

    Private ReadOnly ReportHeader As New ReportHeaderBand With {.HeightF = 250}
    Private ReadOnly Detail As New DetailBand With {.HeightF = 22}
    Private ReadOnly ReportFooter As New ReportFooterBand With {.HeightF = 200}

    Public Sub New()
        Me.Bands.AddRange(New Band() {ReportHeader, Detail, ReportFooter})
        'One row a line
        Dim Columns() As String = {"ItemDescription", "Quantity", "ItemNetPrice", "Discount", "NetTotal", "VatTotal", "GrossTotal"}
        Dim Widths() As Single = {250, 60, 70, 70, 70, 60, 70}
        Dim X As Single = 0
        For i As Integer = 0 To Columns.Length - 1
            AddLabel(ReportHeader, {"Description", "Qty", "Price", "Discount", "Net", "VAT", "Total"}(i), X, 225, Widths(i))
            AddLabel(Detail, "", X, 0, Widths(i)).DataBindings.Add(New XRBinding("Text", Nothing, Columns(i), If(i = 0, "{0}", "{0:N2}")))
            X += Widths(i)
        Next
    End Sub

    ''' <summary>Fills the report with the invoice: header and footer texts, and its lines as the data.</summary>
    Public Sub SetCustomerInvoice(ByVal objInvoice As CustomerInvoice)
        With objInvoice
            AddLabel(ReportHeader, .IssuerName, 0, 0, 650)
            AddLabel(ReportHeader, .IssuerProfession, 0, 20, 650)
            AddLabel(ReportHeader, String.Join(" ", .IssuerAddress, .IssuerPostalCode, .IssuerCity).Trim, 0, 40, 650)
            AddLabel(ReportHeader, "VAT No: " & .IssuerVatNumber & "   " & .IssuerContact, 0, 60, 650)
            AddLabel(ReportHeader, String.Format("{0} {1} {2}   {3:d}{4}", .SeriesName, .SeriesAbbreviation, .SerialNumber, .IssueDate, If(.IsVoided, "   VOID", "")), 0, 95, 650)
            AddLabel(ReportHeader, .PatientFullName & If(String.IsNullOrEmpty(.PatientVatNumber), "", "   VAT No: " & .PatientVatNumber), 0, 130, 650)
            AddLabel(ReportHeader, String.Join(" ", .PatientAddress, .PatientCity, .PatientProfession, .PatientPhoneNumber).Trim, 0, 150, 650)
            AddLabel(ReportHeader, "Payment: " & .PaymentMethodName, 0, 180, 650)

            AddLabel(ReportFooter, String.Format("Net {0:N2}   VAT {1:N2}   Total {2:N2}", .TotalNetValue, .TotalVatAmount, .TotalGrossValue), 0, 10, 650)
            AddLabel(ReportFooter, .PrintNotes, 0, 40, 650)
            If .EInvoiceMark.HasValue Then
                AddLabel(ReportFooter, "MARK: " & .EInvoiceMark.ToString & "   UID: " & .EInvoiceUid, 0, 90, 650)
                AddLabel(ReportFooter, .EInvoiceQrUrl, 0, 110, 650)
            End If
            If .EInvoiceCancelationMark.HasValue Then AddLabel(ReportFooter, "Cancellation MARK: " & .EInvoiceCancelationMark.ToString, 0, 130, 650)
            Me.DataSource = .InvoiceLines
        End With
    End Sub

    ''' <summary>The e-mail the report's e-mail export writes: to the patient, with the practice's subject and body.</summary>
    Public Sub SetEmailSettings(ByVal RecipientAddress As String, ByVal Subject As String, ByVal Body As String, ByVal objInvoice As CustomerInvoice)
        With Me.ExportOptions.Email
            .RecipientAddress = RecipientAddress
            .RecipientName = objInvoice.PatientFullName
            .Subject = Subject
            .Body = Body
        End With
    End Sub

    Private Shared Function AddLabel(ByVal objBand As Band, ByVal Text As String, ByVal X As Single, ByVal Y As Single, ByVal Width As Single) As XRLabel
        Dim objLabel As New XRLabel With {.Text = Text, .LocationF = New PointF(X, Y), .SizeF = New SizeF(Width, 20)}
        objBand.Controls.Add(objLabel)
        Return objLabel
    End Function
End Class
