Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The data of the works-per-doctor report.</summary>
Public Class cReportErgasiesAnaIatro
    ''' <summary>
    ''' The cData given to the constructor runs both queries.
    ''' </summary>
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>The providers of that status, by last name and name.</summary>
    Public Function GetAllProviders(ByVal Status As cProvider.ProviderStatus) As List(Of cProvider)
        ' PASSWORD is not selected, so every provider returned has Password "".
        Dim t As DataTable = m_DB.GetDataSet("SELECT ID, PROVIDERTYPE, NAME, LAST_NAME, ""ROLE"", STATUS FROM PROVIDERS WHERE STATUS = @STATUS ORDER BY LAST_NAME, NAME",
                                             {New FbParameter("@STATUS", CInt(Status))}).Tables(0)
        ' Status is copied from the argument, since the WHERE clause makes every row match it. A
        ' null PROVIDERTYPE is read as 0.
        Return t.AsEnumerable.Select(Function(r) New cProvider With {.ID = CInt(r("ID")), .ProviderType = CType(If(IsDBNull(r("PROVIDERTYPE")), 0, CInt(r("PROVIDERTYPE"))), modEnums.ProviderType),
                                                                   .Name = If(IsDBNull(r("NAME")), "", CStr(r("NAME"))), .LastName = If(IsDBNull(r("LAST_NAME")), "", CStr(r("LAST_NAME"))),
                                                                   .Role = CInt(r("ROLE")), .Status = Status}).ToList
    End Function

    ''' <summary>
    ''' Fills Ds with the works dated on the days Apo to Ews that a provider did (works of another doctor left
    ''' out), of the provider ProviderID and confirmed by ConfirmationProviderID ("-1" for any).
    ''' </summary>
    Public Sub FillErgasiesAnaIatroDataset(ByVal Ds As ReportErgasiesAnaIatroDataset, ByVal Apo As Date, ByVal Ews As Date, ByVal ProviderID As String, ByVal ConfirmationProviderID As String)
        ' The dates are passed without their time and DATEADDED is cast to DATE, so a work done at
        ' any hour on the day Ews is included. @OTHER is the category that is left out.
        Dim p As New List(Of IDbDataParameter) From {New FbParameter("@APO", Apo.Date), New FbParameter("@EWS", Ews.Date), New FbParameter("@OTHER", CInt(modEnums.TreatmentCategory.AllouIatrou))}
        ' The inner join on PROVIDERS drops works whose PROVIDERID is null or has no matching
        ' provider. The left joins keep works with no confirming provider, patient or service,
        ' whose names then come out empty. A null category is compared as 0.
        Dim sSQL As String = "SELECT T.ID, T.DATEADDED, TRIM(COALESCE(A.EPONIMO, '') || ' ' || COALESCE(A.ONOMA, '')) AS PATIENT_FULL_NAME, T.TOOTHNUMBER, W.DESCRIPTION, T.PRICE, T.NOTES, " &
            "TRIM(COALESCE(P.LAST_NAME, '') || ' ' || COALESCE(P.NAME, '')) AS PROVIDER_FULL_NAME, TRIM(COALESCE(C.LAST_NAME, '') || ' ' || COALESCE(C.NAME, '')) AS CONF_PROVIDER_FULL_NAME " &
            "FROM PATIENTTREATMENT T JOIN PROVIDERS P ON P.ID = T.PROVIDERID LEFT JOIN PROVIDERS C ON C.ID = T.CONFIRMATION_PROVIDERID " &
            "LEFT JOIN ASTHENEIS A ON A.ID = T.PATIENTID LEFT JOIN TREATMENTWORKS W ON W.ID = T.TREATMENTWORK " &
            "WHERE CAST(T.DATEADDED AS DATE) BETWEEN @APO AND @EWS AND COALESCE(T.TREATMENTCATEGORY, 0) <> @OTHER"
        ' Val("-1") is -1, so no provider filter is added; "" gives 0 and filters on provider ID
        ' 0.
        If CInt(Val(ProviderID)) <> -1 Then
            sSQL &= " AND T.PROVIDERID = @PROVIDERID"
            p.Add(New FbParameter("@PROVIDERID", CInt(Val(ProviderID))))
        End If
        ' Applies the same -1 rule to the confirming provider, independently of the provider
        ' filter above.
        If CInt(Val(ConfirmationProviderID)) <> -1 Then
            sSQL &= " AND T.CONFIRMATION_PROVIDERID = @CONFIRMATION_PROVIDERID"
            p.Add(New FbParameter("@CONFIRMATION_PROVIDERID", CInt(Val(ConfirmationProviderID))))
        End If
        ' Rows are sorted by the provider's last name and name, then by date, with ID breaking
        ' ties on the same date.
        FillTable(m_DB, sSQL & " ORDER BY P.LAST_NAME, P.NAME, T.DATEADDED, T.ID", p, Ds.ErgasiesAnaIatroDataTable)
    End Sub
End Class
