Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The data of a patient's account totals (charges, payments and balance) on the patient's report.</summary>
Public Class cReportAstheneisXrewseisPlirwmes
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>
    ''' Fills Ds with the patient's row: his details and the sums of his charges and payments dated
    ''' on the days Apo to Ews; no row when he has neither in that time. Filter Both takes both kinds.
    ''' </summary>
    Public Sub FillAsthenisXrewseisPlirwmesDataset(ByVal PatientID As Integer, ByVal Apo As Date, ByVal Ews As Date, ByVal Ds As ReportAstheneisXrewseisPlirwmesDataset, ByVal Filter As modEnums.LogariasmoiFilter)
        Ds.ReportAstheneisXrewseisPlirwmes.Clear()
        Dim Sum As String = "(SELECT SUM(THEVALUE) FROM {0} WHERE ""HOST"" = @HOST AND HOSTID = A.ID AND CAST(TRANSACTIONDATE AS DATE) BETWEEN @APO AND @EWS)"
        FillTable(m_DB, "SELECT * FROM (SELECT A.ID, A.ONOMA, A.EPONIMO, A.PATRONIMO, A.DIEFTINSI, A.NOMOSPERIOXI, A.POLI, A.TK, A.EMAIL, A.GENISI, " &
                  "A.PERTIL1, A.PERTIL2, A.PERTIL3, A.PERTIL4, A.TIL1, A.TIL2, A.TIL3, A.TIL4, COALESCE(" & String.Format(Sum, "CHARGES") & ", 0) AS SUMXREWSEIS, " &
                  "COALESCE(" & String.Format(Sum, "PAYMENTS") & ", 0) AS SUMPLIRWMES FROM ASTHENEIS A WHERE A.ID = @ID) " &
                  "WHERE SUMXREWSEIS > 0 OR SUMPLIRWMES > 0",
                  {New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis)), New FbParameter("@APO", Apo.Date), New FbParameter("@EWS", Ews.Date), New FbParameter("@ID", PatientID)},
                  Ds.ReportAstheneisXrewseisPlirwmes)
        For Each r As DataRow In Ds.ReportAstheneisXrewseisPlirwmes.Rows
            r("BALANCE") = CDbl(r("SUMXREWSEIS")) - CDbl(r("SUMPLIRWMES"))
        Next
    End Sub
End Class
