Imports System.Globalization
Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The appointments of a year, month by month (ASTHENWNRANDEVOU), for the appointment statistics.</summary>
Public Class cStatistikaRandevou
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>The year of the first appointment, "" when there is none.</summary>
    Public Function GetYearOfFirstRandevou() As String
        Return YearText(m_DB.ExecuteScalar("SELECT MIN(EXTRACT(YEAR FROM ENARKSI)) FROM ASTHENWNRANDEVOU"))
    End Function

    ''' <summary>
    ''' Twelve rows, one a month (MINAS its name): the appointments (RANDEVOU), those done
    ''' (OLOKLIROMENA), those the patient missed (DEN_ILTHAN) and the patients seen (ASTHENEIS).
    ''' </summary>
    Public Function GetStatistika(ByVal Year As Integer) As DataTable
        Dim Result As DataTable = Months("RANDEVOU", "OLOKLIROMENA", "DEN_ILTHAN", "ASTHENEIS")
        Dim t As DataTable = m_DB.GetDataSet("SELECT EXTRACT(MONTH FROM ENARKSI) AS MINAS, COUNT(*) AS RANDEVOU, " &
            "SUM(CASE WHEN KATASTASI = @DONE THEN 1 ELSE 0 END) AS OLOKLIROMENA, SUM(CASE WHEN KATASTASI = @NOARRIVE THEN 1 ELSE 0 END) AS DEN_ILTHAN, " &
            "COUNT(DISTINCT IDASTHENI) AS ASTHENEIS FROM ASTHENWNRANDEVOU WHERE ENARKSI >= @APO AND ENARKSI < @EWS GROUP BY 1",
            {New FbParameter("@DONE", CInt(modEnums.KatastasiRandevou.Done)), New FbParameter("@NOARRIVE", CInt(modEnums.KatastasiRandevou.NoArrive)),
             New FbParameter("@APO", New Date(Year, 1, 1)), New FbParameter("@EWS", New Date(Year + 1, 1, 1))}).Tables(0)
        Fill(Result, t)
        Return Result
    End Function

    ''' <summary>The year as text, "" for a NULL.</summary>
    Friend Shared Function YearText(ByVal Value As Object) As String
        Return If(Value Is Nothing OrElse IsDBNull(Value), "", CStr(CInt(Value)))
    End Function

    ''' <summary>A table of the twelve months (MINAS) with the given number columns at 0.</summary>
    Friend Shared Function Months(ByVal ParamArray Columns() As String) As DataTable
        Dim t As New DataTable("Statistika")
        t.Columns.Add("MINAS", GetType(String))
        For Each c As String In Columns
            t.Columns.Add(c, GetType(Double)).DefaultValue = 0
        Next
        For m As Integer = 1 To 12
            t.Rows.Add(CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(m))
        Next
        Return t
    End Function

    ''' <summary>Copies the numbers of each month row of Source (MINAS the month's number) into Result.</summary>
    Friend Shared Sub Fill(ByVal Result As DataTable, ByVal Source As DataTable)
        For Each r As DataRow In Source.Rows
            For Each c As DataColumn In Result.Columns
                If c.ColumnName <> "MINAS" AndAlso Not IsDBNull(r(c.ColumnName)) Then Result.Rows(CInt(r("MINAS")) - 1)(c) = r(c.ColumnName)
            Next
        Next
    End Sub
End Class
