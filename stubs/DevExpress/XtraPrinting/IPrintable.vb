' Stands in for the vendor's DevExpress.XtraPrinting.IPrintable: what a PrintableComponentLink
' prints and exports. The grid, pivot grid and scheduler stand-ins hand over what they show as a
' table of display texts (one column a visible column, one row a visible row).
Namespace DevExpress.XtraPrinting
    Public Interface IPrintable
        ''' <summary>The component's visible content: captions as column names, cells as text.</summary>
        Function GetPrintTable() As System.Data.DataTable
    End Interface
End Namespace
