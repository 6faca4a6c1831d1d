''' <summary>
''' The month calendar beside the appointment book. MyStartDate and MyEndDate give the days it
''' shows, which is the range ctlAppointments fetches appointments for.
''' </summary>
Public Class ctlDateNavigator

    ''' <summary>The number of days the calendar shows: six weeks.</summary>
    Private Const DaysShown As Integer = 42

    ''' <summary>
    ''' The first day shown: the first day of the week that holds the 1st of the scheduler's
    ''' month, e.g. Monday 27 January for February 2025 with weeks starting on Monday.
    ''' </summary>
    Public ReadOnly Property MyStartDate As Date
        Get
            Dim dStart As Date = ShownDate()
            Dim dFirst As New Date(dStart.Year, dStart.Month, 1)
            Dim iBack As Integer = (7 + dFirst.DayOfWeek - System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek) Mod 7
            Return dFirst.AddDays(-iBack)
        End Get
    End Property

    ''' <summary>
    ''' The last day: six weeks on from the scheduler's start, which covers both the calendar's
    ''' six weeks and the days the scheduler shows from its start.
    ''' </summary>
    Public ReadOnly Property MyEndDate As Date
        Get
            Return ShownDate().AddDays(DaysShown - 1)
        End Get
    End Property

    ''' <summary>The scheduler's start date, or today without a scheduler.</summary>
    Private Function ShownDate() As Date
        If SchedulerControl Is Nothing Then Return Today
        Return SchedulerControl.Start.Date
    End Function

End Class
