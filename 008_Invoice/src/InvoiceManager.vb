Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Sends invoices to the tax authority's e-invoice service (myDATA REST API) and cancels them there,
''' as the practice's e-invoicing user (AADE_UserID and its API subscription key). The service's
''' address is the setting MyDataUrl, or MyDataSandboxUrl in SandboxMode (its test environment).
''' A call that can't reach the service throws its WebException; an answer that refuses the call
''' comes back as the result's ErrorCode and ErrorMessage.
''' </summary>
Public Class InvoiceManager
    Private Shared ReadOnly nsInvoice As XNamespace = "http://www.aade.gr/myDATA/invoice/v1.0"
    Private Shared ReadOnly nsIncome As XNamespace = "https://www.aade.gr/myDATA/incomeClassificaton/v1.0"

    Public Property AADE_UserID As String
    Public Property AADE_ApiSubscriptionKey As String
    Public Property SandboxMode As Boolean

    ''' <summary>
    ''' Builds the invoice document (InvoicesDoc) of the invoice and sends it (SendInvoices); the
    ''' result holds the MARK, UID and QR URL the service gave it.
    ''' </summary>
    Public Function GenerateInvoiceXmlAndSendToMyData(ByVal objInvoice As CustomerInvoice) As InvoiceTransmissionResult
        Return Post("SendInvoices", GenerateInvoiceXml(objInvoice).ToString(SaveOptions.DisableFormatting))
    End Function

    ''' <summary>
    ''' Cancels the sent invoice by its MARK (CancelInvoice); the result holds the cancellation MARK.
    ''' </summary>
    Public Function VoidInvoice(ByVal objInvoice As CustomerInvoice) As InvoiceTransmissionResult
        Return Post("CancelInvoice?mark=" & objInvoice.EInvoiceMark.Value.ToString(CultureInfo.InvariantCulture), "")
    End Function

    Private ReadOnly Property ServiceUrl As String
        Get
            Return If(SandboxMode, My.Settings.MyDataSandboxUrl, My.Settings.MyDataUrl)
        End Get
    End Property

    ''' <summary>Posts the body to the service's method with the user's headers and reads its answer.</summary>
    Private Function Post(ByVal sMethod As String, ByVal sBody As String) As InvoiceTransmissionResult
        Using oClient As New WebClient
            oClient.Encoding = Encoding.UTF8
            oClient.Headers("aade-user-id") = AADE_UserID
            oClient.Headers("Ocp-Apim-Subscription-Key") = AADE_ApiSubscriptionKey
            oClient.Headers(HttpRequestHeader.ContentType) = "application/xml"
            Dim sAnswer As String
            Try
                sAnswer = oClient.UploadString(ServiceUrl & sMethod, sBody)
            Catch ex As WebException When ex.Response IsNot Nothing
                ' The service refused the call itself (e.g. a wrong user or key): its HTTP status is the code.
                Dim oResponse As HttpWebResponse = ex.Response
                Using oReader As New StreamReader(oResponse.GetResponseStream)
                    Return New InvoiceTransmissionResult With {.ErrorCode = CInt(oResponse.StatusCode), .ErrorMessage = oReader.ReadToEnd}
                End Using
            End Try
            Return ReadResponse(sAnswer)
        End Using
    End Function

    ''' <summary>
    ''' Reads the service's ResponseDoc: on statusCode Success its invoiceMark, invoiceUid, qrUrl or
    ''' cancellationMark, otherwise the code and message of its first error.
    ''' </summary>
    Private Shared Function ReadResponse(ByVal sAnswer As String) As InvoiceTransmissionResult
        Dim xResponse As XElement = XDocument.Parse(sAnswer).Root.Elements().First(Function(x) x.Name.LocalName = "response")
        Dim oResult As New InvoiceTransmissionResult
        If Field(xResponse, "statusCode") = "Success" Then
            oResult.InvoiceUid = Field(xResponse, "invoiceUid")
            oResult.QrUrl = Field(xResponse, "qrUrl")
            If Field(xResponse, "invoiceMark") IsNot Nothing Then oResult.InvoiceMark = Long.Parse(Field(xResponse, "invoiceMark"), CultureInfo.InvariantCulture)
            If Field(xResponse, "cancellationMark") IsNot Nothing Then oResult.InvoiceCancelationMark = Long.Parse(Field(xResponse, "cancellationMark"), CultureInfo.InvariantCulture)
        Else
            Dim xError As XElement = xResponse.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = "error")
            oResult.ErrorCode = If(xError Is Nothing, 0, Integer.Parse(Field(xError, "code"), CultureInfo.InvariantCulture))
            oResult.ErrorMessage = If(xError Is Nothing, Field(xResponse, "statusCode"), Field(xError, "message"))
        End If
        Return oResult
    End Function

    Private Shared Function Field(ByVal xParent As XElement, ByVal sName As String) As String
        Return xParent.Elements().Where(Function(x) x.Name.LocalName = sName).Select(Function(x) x.Value).FirstOrDefault()
    End Function

    ''' <summary>
    ''' The invoice document: issuer, counterpart (invoices only: receipts have none), header,
    ''' payment, one detail a line with its VAT category and income classification, and the summary.
    ''' The practice's income is income from services, from private customers on receipts and
    ''' from businesses on invoices.
    ''' </summary>
    Private Shared Function GenerateInvoiceXml(ByVal objInvoice As CustomerInvoice) As XDocument
        Dim ns As XNamespace = nsInvoice
        Dim bReceipt As Boolean = (objInvoice.InvoiceType = InvoiceTypeEnum.ServiceReceipt)
        Dim sClassificationType As String = If(bReceipt, "E3_561_003", "E3_561_001")
        Dim fClassification = Function(Amount As Decimal) New XElement(ns + "incomeClassification",
                                                                        New XElement(nsIncome + "classificationType", sClassificationType),
                                                                        New XElement(nsIncome + "classificationCategory", "category1_3"),
                                                                        New XElement(nsIncome + "amount", Money(Amount)))
        With objInvoice
            Dim xInvoice As New XElement(ns + "invoice",
                New XElement(ns + "issuer", New XElement(ns + "vatNumber", .IssuerVatNumber), New XElement(ns + "country", "GR"), New XElement(ns + "branch", 0)),
                If(bReceipt, Nothing, New XElement(ns + "counterpart", New XElement(ns + "vatNumber", .PatientVatNumber), New XElement(ns + "country", "GR"), New XElement(ns + "branch", 0))),
                New XElement(ns + "invoiceHeader",
                             New XElement(ns + "series", .SeriesAbbreviation),
                             New XElement(ns + "aa", .SerialNumber),
                             New XElement(ns + "issueDate", .IssueDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)),
                             New XElement(ns + "invoiceType", InvoiceTypeCode(.InvoiceType)),
                             New XElement(ns + "currency", "EUR")),
                New XElement(ns + "paymentMethods", New XElement(ns + "paymentMethodDetails", New XElement(ns + "type", .PaymentMethodType), New XElement(ns + "amount", Money(.TotalGrossValue)))),
                .InvoiceLines.Select(Function(objLine, i) New XElement(ns + "invoiceDetails",
                                                                       New XElement(ns + "lineNumber", i + 1),
                                                                       New XElement(ns + "netValue", Money(objLine.NetTotal)),
                                                                       New XElement(ns + "vatCategory", VatCategory(objLine.VatPercent)),
                                                                       New XElement(ns + "vatAmount", Money(objLine.VatTotal)),
                                                                       If(objLine.VatPercent = 0, New XElement(ns + "vatExemptionCategory", 7), Nothing),
                                                                       fClassification(objLine.NetTotal))),
                New XElement(ns + "invoiceSummary",
                             New XElement(ns + "totalNetValue", Money(.TotalNetValue)),
                             New XElement(ns + "totalVatAmount", Money(.TotalVatAmount)),
                             New XElement(ns + "totalWithheldAmount", Money(0)),
                             New XElement(ns + "totalFeesAmount", Money(0)),
                             New XElement(ns + "totalStampDutyAmount", Money(0)),
                             New XElement(ns + "totalOtherTaxesAmount", Money(0)),
                             New XElement(ns + "totalDeductionsAmount", Money(0)),
                             New XElement(ns + "totalGrossValue", Money(.TotalGrossValue)),
                             fClassification(.TotalNetValue)))
            Return New XDocument(New XElement(ns + "InvoicesDoc", New XAttribute(XNamespace.Xmlns + "icls", nsIncome), xInvoice))
        End With
    End Function

    Private Shared Function Money(ByVal Amount As Decimal) As String
        Return Amount.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function InvoiceTypeCode(ByVal InvoiceType As InvoiceTypeEnum) As String
        Select Case InvoiceType
            Case InvoiceTypeEnum.Sale : Return "1.1"
            Case InvoiceTypeEnum.SaleOnBehalfOfThirdParty : Return "1.4"
            Case Else : Return "11.2"
        End Select
    End Function

    ''' <summary>
    ''' The service's VAT category of a rate: 24%, 13%, 6%, 17%, 9%, 4% are 1 to 6; 0% is 7 (exempt,
    ''' medical services, article 22 of the VAT code). Any other rate can't be sent.
    ''' </summary>
    Private Shared Function VatCategory(ByVal VatPercent As Integer) As Integer
        Select Case VatPercent
            Case 24 : Return 1
            Case 13 : Return 2
            Case 6 : Return 3
            Case 17 : Return 4
            Case 9 : Return 5
            Case 4 : Return 6
            Case 0 : Return 7
            Case Else : Throw New ArgumentException(String.Format("A VAT rate of {0}% can't be sent as an e-invoice.", VatPercent))
        End Select
    End Function
End Class
