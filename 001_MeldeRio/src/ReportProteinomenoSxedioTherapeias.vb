''' <summary>
''' The proposed treatment plan (R9): the practice, the patient, the plan's works with their prices and, on request, the charts.
''' </summary>
Public Class ReportProteinomenoSxedioTherapeias

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
