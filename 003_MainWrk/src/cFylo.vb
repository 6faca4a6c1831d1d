''' <summary>A sex as the patient form's combo lists it.</summary>
Public Class cFylo
    Public Property Fylo As modEnums.Fylo
    Public Property FyloDescription As String = ""

    Public Overrides Function ToString() As String
        Return FyloDescription
    End Function
End Class
