Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' A list of appointments (R4, R5, R6): when, the patient and his phones, the label and the doctor.
''' </summary>
Public Class ReportListAsthenwnRandevou

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The patients' appointments starting Apo to Ews, only AsthenisID's when it is not "", by
    ''' label first when ByLabel, then by time: ENARKSI, ASTHENIS, TILEFONO (phone and mobile),
    ''' LABEL and PROVIDER (the doctor).
    ''' </summary>
    Public Shared Function GetAsthenwnRandevou(ByVal oDB As DataWrk.cData, ByVal Apo As Date, ByVal Ews As Date, ByVal AsthenisID As String, ByVal ByLabel As Boolean) As DataTable
        Dim p As New List(Of IDbDataParameter) From {New FbParameter("@APO", Apo), New FbParameter("@EWS", Ews)}
        Dim sSQL As String = "SELECT R.ENARKSI, TRIM(COALESCE(A.EPONIMO, '') || ' ' || COALESCE(A.ONOMA, '')) AS ASTHENIS, " &
            "TRIM(COALESCE(A.TIL1, '') || ' ' || COALESCE(A.PERTIL1, '')) AS TILEFONO, L.NAME AS LABEL, " &
            "TRIM(COALESCE(P.LAST_NAME, '') || ' ' || COALESCE(P.NAME, '')) AS PROVIDER FROM ASTHENWNRANDEVOU R JOIN ASTHENEIS A ON A.ID = R.IDASTHENI " &
            "LEFT JOIN APPOINTMENT_LABELS L ON L.ID = R.LABELID LEFT JOIN PROVIDERS P ON P.ID = R.PROVIDERID WHERE R.ENARKSI BETWEEN @APO AND @EWS"
        If AsthenisID <> "" Then
            sSQL &= " AND R.IDASTHENI = @IDASTHENI"
            p.Add(New FbParameter("@IDASTHENI", CInt(AsthenisID)))
        End If
        Dim t As DataTable = oDB.GetDataSet(sSQL & If(ByLabel, " ORDER BY L.NAME, R.ENARKSI", " ORDER BY R.ENARKSI"), p).Tables(0)
        t.TableName = "AsthenwnRandevou"
        Return t
    End Function
End Class
