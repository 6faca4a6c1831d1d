Imports System.IO
Imports Xunit

Public Class InvoiceTests

    <Fact>
    Public Sub CustomerInvoice_Totals_AddLinesNetAfterDiscountAndVat()
        Dim objInvoice As New CustomerInvoice
        ' The first line is 2 × 40.50 = 81 less a discount of 1, giving 80 net; the second line is
        ' 100 net plus 24 VAT, giving 124 gross.
        objInvoice.InvoiceLines.Add(New InvoiceLine With {.Quantity = 2, .ItemNetPrice = 40.5D, .Discount = 1, .VatTotal = 0})
        objInvoice.InvoiceLines.Add(New InvoiceLine With {.Quantity = 1, .ItemNetPrice = 100, .Discount = 0, .VatTotal = 24})
        Assert.Equal(80D, objInvoice.InvoiceLines(0).NetTotal)
        Assert.Equal(124D, objInvoice.InvoiceLines(1).GrossTotal)
        ' The totals sum the lines: 80 + 100 = 180 net, 24 VAT and 204 gross.
        Assert.Equal(180D, objInvoice.TotalNetValue)
        Assert.Equal(24D, objInvoice.TotalVatAmount)
        Assert.Equal(204D, objInvoice.TotalGrossValue)
    End Sub

    <Fact>
    Public Sub GenerateInvoiceXmlAndSendToMyData_Accepted_ReturnsMarkUidAndQrUrl()
        ' The host is created over the temp folder and disposed at the end of each test.
        Using oHost As New cServicesHost(Path.GetTempPath)
            ' A fresh random subscription key is used here; only the "wrong-key" case expects to
            ' be refused.
            Dim oResult As InvoiceTransmissionResult = NewManager(oHost, Guid.NewGuid.ToString("N")).GenerateInvoiceXmlAndSendToMyData(NewInvoice())
            Assert.False(oResult.ErrorCode.HasValue, oResult.ErrorMessage)
            Assert.True(oResult.InvoiceMark.HasValue)
            ' The UID must be exactly 40 uppercase hex digits, and the QR URL has to embed it.
            Assert.Matches("^[0-9A-F]{40}$", oResult.InvoiceUid)
            Assert.Contains(oResult.InvoiceUid, oResult.QrUrl)
        End Using
    End Sub

    <Fact>
    Public Sub VoidInvoice_SentInvoice_ReturnsCancelationMark()
        Using oHost As New cServicesHost(Path.GetTempPath)
            Dim objInvoice As CustomerInvoice = NewInvoice()
            ' The invoice carries a mark, as an invoice that has already been sent would.
            objInvoice.EInvoiceMark = 400000000000001
            Dim oResult As InvoiceTransmissionResult = NewManager(oHost, Guid.NewGuid.ToString("N")).VoidInvoice(objInvoice)
            Assert.False(oResult.ErrorCode.HasValue, oResult.ErrorMessage)
            Assert.True(oResult.InvoiceCancelationMark.HasValue)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateInvoiceXmlAndSendToMyData_WrongKey_ReturnsErrorCodeAndNoMark()
        Using oHost As New cServicesHost(Path.GetTempPath)
            Dim oResult As InvoiceTransmissionResult = NewManager(oHost, "wrong-key").GenerateInvoiceXmlAndSendToMyData(NewInvoice())
            ' A refused key comes back as ErrorCode 401 with no mark instead of as an exception.
            Assert.Equal(401, oResult.ErrorCode)
            Assert.False(oResult.InvoiceMark.HasValue)
        End Using
    End Sub

    ''' <summary>An InvoiceManager whose service address is the stand-in's.</summary>
    Private Shared Function NewManager(ByVal oHost As cServicesHost, ByVal sKey As String) As InvoiceManager
        ' Settings.Default is shared across the process, so each call rewrites the address with
        ' this host's base URL followed by myDATA/.
        Global.Invoice.My.MySettings.Default("MyDataUrl") = oHost.BaseUrl & "myDATA/"
        Return New InvoiceManager With {.AADE_UserID = "practice", .AADE_ApiSubscriptionKey = sKey, .SandboxMode = False}
    End Function

    Private Shared Function NewInvoice() As CustomerInvoice
        ' The VB date literal is read as month/day/year, so this is 2 March 2026.
        Dim objInvoice As New CustomerInvoice With {.IssuerVatNumber = "123456789", .SeriesAbbreviation = "A", .SerialNumber = 7,
                                                    .IssueDate = #3/2/2026#, .InvoiceType = InvoiceTypeEnum.ServiceReceipt, .PaymentMethodType = 3}
        ' A single line of 50 net, with Discount and VatTotal left unset.
        objInvoice.InvoiceLines.Add(New InvoiceLine With {.TreatmentID = 1, .ItemDescription = "Filling", .Quantity = 1, .ItemNetPrice = 50})
        Return objInvoice
    End Function

End Class
