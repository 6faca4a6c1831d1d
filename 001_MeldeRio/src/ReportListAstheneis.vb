''' <summary>
''' The list of the patients (R13).
''' </summary>
Public Class ReportListAstheneis

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
