''' <summary>
''' The e-invoice type of a series (SERIES.E_INVOICE_TYPE), i.e. which document of the tax
''' authority's e-invoice service (myDATA) its invoices are sent as.
''' </summary>
Public Enum InvoiceTypeEnum As Short
    ''' <summary>Receipt for services rendered (myDATA type 11.2): the practice's usual receipt.</summary>
    ServiceReceipt = 0
    ''' <summary>Sales invoice (myDATA type 1.1); needs the customer's VAT number.</summary>
    Sale = 1
    ''' <summary>Sales invoice on behalf of a third party (myDATA type 1.4); needs the customer's VAT number.</summary>
    SaleOnBehalfOfThirdParty = 2
End Enum
