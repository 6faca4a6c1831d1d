Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>What the report data classes share.</summary>
Friend Module modReportData
    ''' <summary>Adds the rows of the query to Target, by column name.</summary>
    Friend Sub FillTable(ByVal oDB As cData, ByVal sSQL As String, ByVal Parameters As IEnumerable(Of IDbDataParameter), ByVal Target As DataTable)
        Using Reader As DataTableReader = oDB.GetDataSet(sSQL, Parameters).Tables(0).CreateDataReader
            Target.Load(Reader)
        End Using
    End Sub

    ''' <summary>
    ''' A patient's works (PATIENTTREATMENT) dated on the days Apo to Ews, oldest first, with the service's
    ''' description; all categories when Category is Nothing.
    ''' </summary>
    Friend Function PatientTreatments(ByVal oDB As cData, ByVal PatientID As String, ByVal Category As modEnums.TreatmentCategory?, ByVal Apo As Date, ByVal Ews As Date) As DataTable
        Dim p As New List(Of IDbDataParameter) From {New FbParameter("@PATIENTID", CInt(Val(PatientID))), New FbParameter("@APO", Apo.Date), New FbParameter("@EWS", Ews.Date)}
        Dim sSQL As String = "SELECT T.ID, T.DATEADDED, T.TOOTHNUMBER, W.DESCRIPTION, T.PRICE, T.NOTES, T.TREATMENTCATEGORY FROM PATIENTTREATMENT T " &
            "LEFT JOIN TREATMENTWORKS W ON W.ID = T.TREATMENTWORK WHERE T.PATIENTID = @PATIENTID AND CAST(T.DATEADDED AS DATE) BETWEEN @APO AND @EWS"
        If Category.HasValue Then
            sSQL &= " AND T.TREATMENTCATEGORY = @TREATMENTCATEGORY"
            p.Add(New FbParameter("@TREATMENTCATEGORY", CInt(Category.Value)))
        End If
        Dim t As DataTable = oDB.GetDataSet(sSQL & " ORDER BY T.DATEADDED, T.ID", p).Tables(0)
        t.TableName = "PatientTreatment"
        Return t
    End Function
End Module
