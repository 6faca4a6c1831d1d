''' <summary>An appointment status as the appointment dialog's combo lists it.</summary>
Public Class cKatastasiRandevou
    Public Property Timi As modEnums.KatastasiRandevou
    Public Property Perigrafi As String = ""

    Public Overrides Function ToString() As String
        Return Perigrafi
    End Function
End Class
