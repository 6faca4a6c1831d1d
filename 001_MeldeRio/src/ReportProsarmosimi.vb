''' <summary>
''' A free-text report (R10) with a title, the date and, on request, the doctor who signs.
''' </summary>
Public Class ReportProsarmosimi

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
