''' <summary>Turns the program's invoice record into the invoice that is printed and sent.</summary>
Public Module InvoiceHelper

    ''' <summary>MainWrk.modEnums.InvoiceStatus.VoidedInvoice.</summary>
    Private Const VoidedInvoiceStatus As Integer = 5

    ''' <summary>
    ''' The invoice of the record (a MainWrk.cInvoice) with the practice (a MainWrk.cPracticeInfo)
    ''' as its issuer: header, patient, lines, notes and e-invoice marks as the record holds them.
    ''' Both are read late bound: MainWrk's cInvoice holds this library's InvoiceLine, so this
    ''' library can't reference MainWrk.
    ''' </summary>
    Public Function GetCustomerInvoice(ByVal objPractice As Object, ByVal objInvoice As Object) As CustomerInvoice
        Dim objCustomerInvoice As New CustomerInvoice
        With objPractice
            objCustomerInvoice.IssuerName = (.Onoma & " " & .Eponimo).Trim
            objCustomerInvoice.IssuerProfession = .Eidikotita
            objCustomerInvoice.IssuerVatNumber = .AFM
            objCustomerInvoice.IssuerAddress = .Dieftinsi
            objCustomerInvoice.IssuerPostalCode = .TK
            objCustomerInvoice.IssuerCity = .Poli
            objCustomerInvoice.IssuerContact = .Alla
        End With
        With objInvoice
            objCustomerInvoice.SeriesName = .SeriesName
            objCustomerInvoice.SeriesAbbreviation = .SeriesAbbreviation
            objCustomerInvoice.SerialNumber = .SerialNumber
            objCustomerInvoice.IssueDate = .IssueDate
            objCustomerInvoice.InvoiceType = .EInvoiceInvoiceType
            objCustomerInvoice.PaymentMethodName = .PaymentMethodName
            objCustomerInvoice.PaymentMethodType = .EInvoicePaymentMethodType
            objCustomerInvoice.IsVoided = (CInt(.Status) = VoidedInvoiceStatus)
            objCustomerInvoice.PatientFullName = .PatientFullName
            objCustomerInvoice.PatientAddress = .PatientAddress
            objCustomerInvoice.PatientCity = .PatientCity
            objCustomerInvoice.PatientVatNumber = .PatientVatNumber
            objCustomerInvoice.PatientProfession = .PatientProfession
            objCustomerInvoice.PatientPhoneNumber = .PatientPhoneNumber
            objCustomerInvoice.InvoiceLines.AddRange(CType(.InvoiceLines, IEnumerable(Of InvoiceLine)))
            objCustomerInvoice.PrintNotes = .PrintNotes
            objCustomerInvoice.EInvoiceMark = .EInvoiceMARK
            objCustomerInvoice.EInvoiceUid = .EInvoiceUID
            objCustomerInvoice.EInvoiceQrUrl = .EInvoiceQrUrl
            objCustomerInvoice.EInvoiceCancelationMark = .EInvoiceCancelationMARK
        End With
        Return objCustomerInvoice
    End Function

End Module
