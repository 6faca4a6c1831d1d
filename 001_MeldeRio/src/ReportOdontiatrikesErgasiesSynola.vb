''' <summary>
''' The totals of the medical services (R8): how many of each service were done and their total price.
''' </summary>
Public Class ReportOdontiatrikesErgasiesSynola

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
