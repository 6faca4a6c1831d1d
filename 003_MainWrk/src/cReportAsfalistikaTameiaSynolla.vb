Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The data of the insurance-fund totals report.</summary>
Public Class cReportAsfalistikaTameiaSynolla
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>
    ''' Fills Ds with one row per insurance fund: the charges and payments, dated on the days Apo to Ews, of
    ''' the patients insured with it, and their difference.
    ''' </summary>
    Public Sub GetAsfalistikaTameiaSynolla(ByVal Apo As Date, ByVal Ews As Date, ByVal Ds As ReportAsfalistikaTameiaSynollaDataset)
        Ds.AsfalistikaTameiaSynolla.Clear()
        Dim Sum As String = "(SELECT A.ASFALISTIKOTAMEIOID AS TAMEIO, SUM(X.THEVALUE) AS POSO FROM {0} X JOIN ASTHENEIS A ON A.ID = X.HOSTID " &
            "WHERE X.""HOST"" = @HOST AND CAST(X.TRANSACTIONDATE AS DATE) BETWEEN @APO AND @EWS GROUP BY A.ASFALISTIKOTAMEIOID)"
        FillTable(m_DB, "SELECT T.ID, T.DESCRIPTION, COALESCE(C.POSO, 0) AS SUMXREWSEIS, COALESCE(P.POSO, 0) AS SUMPLIRWMES, COALESCE(C.POSO, 0) - COALESCE(P.POSO, 0) AS BALANCE " &
                  "FROM ASFALISTIKATAMEIA T LEFT JOIN " & String.Format(Sum, "CHARGES") & " C ON C.TAMEIO = T.ID LEFT JOIN " & String.Format(Sum, "PAYMENTS") & " P ON P.TAMEIO = T.ID ORDER BY T.DESCRIPTION",
                  {New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis)), New FbParameter("@APO", Apo.Date), New FbParameter("@EWS", Ews.Date)}, Ds.AsfalistikaTameiaSynolla)
    End Sub
End Class
