''' <summary>
''' The works each doctor did (R7), with who confirmed them.
''' </summary>
Public Class ReportErgasiesAnaIatro

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
