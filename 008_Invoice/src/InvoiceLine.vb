''' <summary>
''' One line of an invoice or receipt (a row of INVOICE_LINES): a treatment with its quantity, unit
''' net price, discount and VAT. NetTotal and GrossTotal follow from them.
''' </summary>
Public Class InvoiceLine
    Public Property TreatmentID As Integer
    Public Property ItemDescription As String
    Public Property Quantity As Decimal
    ''' <summary>Net price of one item.</summary>
    Public Property ItemNetPrice As Decimal
    ''' <summary>Discount on the line, an amount taken off Quantity × ItemNetPrice.</summary>
    Public Property Discount As Decimal
    ''' <summary>VAT amount of the line.</summary>
    Public Property VatTotal As Decimal

    ''' <summary>Net value of the line: Quantity × ItemNetPrice less the discount, rounded to cents.</summary>
    Public ReadOnly Property NetTotal As Decimal
        Get
            Return Math.Round(Quantity * ItemNetPrice - Discount, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>What the line costs the patient: net value plus VAT.</summary>
    Public ReadOnly Property GrossTotal As Decimal
        Get
            Return NetTotal + VatTotal
        End Get
    End Property

    ''' <summary>
    ''' The VAT rate of the line in percent (VatTotal over NetTotal), rounded to a whole number; 0 for
    ''' a line with no net value.
    ''' </summary>
    Friend ReadOnly Property VatPercent As Integer
        Get
            If NetTotal = 0 Then Return 0
            Return CInt(Math.Round(VatTotal * 100 / NetTotal))
        End Get
    End Property
End Class
