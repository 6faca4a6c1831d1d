''' <summary>
''' An invoice or receipt as it is printed and sent to the e-invoice service: the practice that
''' issues it, the patient it is issued to, its series, number, date, payment method, lines and
''' e-invoice marks, with the totals of its lines. Made by InvoiceHelper.GetCustomerInvoice.
''' </summary>
Public Class CustomerInvoice
    'Issuer (the practice)
    Public Property IssuerName As String
    Public Property IssuerProfession As String
    Public Property IssuerVatNumber As String
    Public Property IssuerAddress As String
    Public Property IssuerPostalCode As String
    Public Property IssuerCity As String
    Public Property IssuerContact As String

    'Header
    Public Property SeriesName As String
    Public Property SeriesAbbreviation As String
    Public Property SerialNumber As Integer
    Public Property IssueDate As Date
    Public Property InvoiceType As InvoiceTypeEnum
    Public Property PaymentMethodName As String
    ''' <summary>The e-invoice payment method code (PAYMENT_METHODS.E_INVOICE_TYPE, e.g. 3 cash, 7 card).</summary>
    Public Property PaymentMethodType As Integer
    Public Property IsVoided As Boolean

    'Counterpart (the patient)
    Public Property PatientFullName As String
    Public Property PatientAddress As String
    Public Property PatientCity As String
    Public Property PatientVatNumber As String
    Public Property PatientProfession As String
    Public Property PatientPhoneNumber As String

    Public Property InvoiceLines As New List(Of InvoiceLine)
    Public Property PrintNotes As String

    'e-invoice
    Public Property EInvoiceMark As Long?
    Public Property EInvoiceUid As String
    Public Property EInvoiceQrUrl As String
    Public Property EInvoiceCancelationMark As Long?

    Public ReadOnly Property TotalNetValue As Decimal
        Get
            Return InvoiceLines.Sum(Function(l) l.NetTotal)
        End Get
    End Property

    Public ReadOnly Property TotalVatAmount As Decimal
        Get
            Return InvoiceLines.Sum(Function(l) l.VatTotal)
        End Get
    End Property

    Public ReadOnly Property TotalGrossValue As Decimal
        Get
            Return InvoiceLines.Sum(Function(l) l.GrossTotal)
        End Get
    End Property
End Class
