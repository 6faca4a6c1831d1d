Imports System.Globalization

''' <summary>Date helpers for query bounds and durations.</summary>
Public Class cDateFuncs
    ''' <summary>The first moment of the day: 00:00:00.</summary>
    Public Function MinDate(ByVal dDate As Date) As Date
        Return dDate.Date
    End Function

    ''' <summary>The last second of the day: 23:59:59.</summary>
    Public Function MaxDate(ByVal dDate As Date) As Date
        Return dDate.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
    End Function

    ''' <summary>The date and time as MM/dd/yyyy HH:mm:ss, the American form SQL reads.</summary>
    Public Function GetAmericanDate(ByVal dDate As Date) As String
        Return dDate.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Splits a duration in milliseconds into {milliseconds, seconds, minutes, hours, days}.
    ''' </summary>
    Public Function GetDaysHrMinSecMill(ByVal lMilliseconds As Long) As Integer()
        Dim ts As TimeSpan = TimeSpan.FromMilliseconds(lMilliseconds)
        Return New Integer() {ts.Milliseconds, ts.Seconds, ts.Minutes, ts.Hours, CInt(Math.Floor(ts.TotalDays))}
    End Function
End Class
