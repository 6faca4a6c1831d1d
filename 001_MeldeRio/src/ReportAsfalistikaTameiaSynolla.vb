''' <summary>
''' The insurance funds' totals: each fund's charges, payments and balance (R2).
''' </summary>
Public Class ReportAsfalistikaTameiaSynolla

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
