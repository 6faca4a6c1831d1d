''' <summary>Number formatting for display.</summary>
Public Class cNumbersFormatting
    ''' <summary>A size in bytes as whole kilobytes, rounded up, e.g. 1500 gives "2 KB".</summary>
    Public Shared Function BytesToKilobytes(ByVal lBytes As Long) As String
        Return Math.Ceiling(lBytes / 1024D).ToString("N0") & " KB"
    End Function
End Class
