Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The patients' charges and payments of a year, month by month, for the account statistics.</summary>
Public Class cStatistikaLogariasmwn
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>The year of the first patient charge or payment, "" when there is none.</summary>
    Public Function GetYearOfFirstLogariasmo() As String
        Return cStatistikaRandevou.YearText(m_DB.ExecuteScalar("SELECT MIN(EXTRACT(YEAR FROM TRANSACTIONDATE)) FROM " &
            "(SELECT TRANSACTIONDATE FROM CHARGES WHERE ""HOST"" = @HOST UNION ALL SELECT TRANSACTIONDATE FROM PAYMENTS WHERE ""HOST"" = @HOST)",
            {New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis))}))
    End Function

    ''' <summary>Twelve rows, one a month (MINAS its name): the charges (XREWSEIS), the payments (PLIRWMES) and their difference (YPOLOIPO).</summary>
    Public Function GetStatistika(ByVal Year As Integer) As DataTable
        Dim Result As DataTable = cStatistikaRandevou.Months("XREWSEIS", "PLIRWMES", "YPOLOIPO")
        Dim t As DataTable = m_DB.GetDataSet("SELECT MINAS, SUM(XREWSEIS) AS XREWSEIS, SUM(PLIRWMES) AS PLIRWMES, SUM(XREWSEIS) - SUM(PLIRWMES) AS YPOLOIPO FROM (" &
            "SELECT EXTRACT(MONTH FROM TRANSACTIONDATE) AS MINAS, THEVALUE AS XREWSEIS, 0 AS PLIRWMES FROM CHARGES WHERE ""HOST"" = @HOST AND TRANSACTIONDATE >= @APO AND TRANSACTIONDATE < @EWS " &
            "UNION ALL SELECT EXTRACT(MONTH FROM TRANSACTIONDATE), 0, THEVALUE FROM PAYMENTS WHERE ""HOST"" = @HOST AND TRANSACTIONDATE >= @APO AND TRANSACTIONDATE < @EWS) GROUP BY MINAS",
            {New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis)), New FbParameter("@APO", New Date(Year, 1, 1)), New FbParameter("@EWS", New Date(Year + 1, 1, 1))}).Tables(0)
        cStatistikaRandevou.Fill(Result, t)
        Return Result
    End Function
End Class
