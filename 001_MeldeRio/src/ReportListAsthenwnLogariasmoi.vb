''' <summary>
''' The patients' accounts (R3): each patient's charges, payments and balance.
''' </summary>
Public Class ReportListAsthenwnLogariasmoi

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
