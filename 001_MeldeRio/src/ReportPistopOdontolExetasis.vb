''' <summary>
''' The certificate of a dental examination (R11): the patient, the purpose, the date and the doctor who signs.
''' </summary>
Public Class ReportPistopOdontolExetasis

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
