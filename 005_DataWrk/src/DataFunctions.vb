''' <summary>Date literals as the program's SQL strings write them.</summary>
Public Module DataFunctions
    Public Function getMySQLDate(ByVal Value As Date) As String
        Return Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function getMySQLDateAndTime(ByVal Value As Date) As String
        Return Value.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
