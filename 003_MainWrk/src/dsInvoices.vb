''' <summary>The invoice list, filled by ctlListInvoices' query (no adapter).</summary>
Partial Public Class dsInvoices
    Inherits cTypedDataSet

    Public Sub New()
        ' Hands the base the set's name and its only table; nothing in this class fills it, so the
        ' rows come from whoever runs the query.
        MyBase.New("dsInvoices", New INVOICESDataTable)
    End Sub

    Public ReadOnly Property INVOICES As INVOICESDataTable
        Get
            ' Looks the table up by the name INVOICESDataTable passes to its base, so the two
            ' "INVOICES" strings must stay equal.
            Return Table(Of INVOICESDataTable)("INVOICES")
        End Get
    End Property

    ''' <summary>STATUS holds a modEnums.InvoiceStatus.</summary>
    Public Class INVOICESDataTable
        Inherits cTypedTable(Of INVOICESRow)

        Public Sub New()
            ' Columns are given as name and type pairs in order; the series and the payment method
            ' arrive as text (SERIES_ABBREVIATION, PAYMENT_METHOD_NAME), not as ids.
            MyBase.New("INVOICES",
                       "ID", GetType(Integer), "SERIAL_NUMBER", GetType(Integer), "ISSUE_DATE", GetType(Date), "PRIVATE_NOTES", GetType(String),
                       "PATIENT_FULL_NAME", GetType(String), "PATIENT_VAT_NUMBER", GetType(String), "SERIES_ABBREVIATION", GetType(String),
                       "PAYMENT_METHOD_NAME", GetType(String), "EINVOICE_MARK", GetType(String), "STATUS", GetType(Integer),
                       "GROSS_TOTAL_SUM", GetType(Decimal))
        End Sub
    End Class

    Public Class INVOICESRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub
    End Class
End Class
