''' <summary>
''' A patient's account and treatments (R1): his works in the chosen range, the totals of his account and, on request, his charts.
''' </summary>
Public Class ReportAsthenisLogTreat

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
