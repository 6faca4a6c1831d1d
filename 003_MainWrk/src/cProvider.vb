Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>A user of the program: a doctor, an assistant or a booked resource (PROVIDERS).</summary>
Public Class cProvider

    ''' <summary>The values of PROVIDERS.STATUS.</summary>
    Public Enum ProviderStatus
        Active = 0
        Inactive = 1
    End Enum

    ''' <summary>-1 until the provider is saved.</summary>
    Public Property ID As Integer = -1
    Public Property ProviderType As modEnums.ProviderType
    Public Property Name As String = ""
    Public Property LastName As String = ""
    ''' <summary>A cUserRole.Roles value.</summary>
    Public Property Role As Integer
    Public Property Status As ProviderStatus
    Public Property Password As String = ""

    ''' <summary>Last name and name.</summary>
    Public Function GetFullName() As String
        Return (LastName & " " & Name).Trim
    End Function

    ''' <summary>Loads the provider with that ID; False when there is none.</summary>
    Public Function LoadProvider(ByVal ProviderID As Integer, ByVal objDB As cData) As Boolean
        Dim t As DataTable = objDB.GetDataSet("SELECT ID, PROVIDERTYPE, NAME, LAST_NAME, ""ROLE"", STATUS, ""PASSWORD"" FROM PROVIDERS WHERE ID = @ID", {New FbParameter("@ID", ProviderID)}).Tables(0)
        If t.Rows.Count = 0 Then Return False
        Dim r As DataRow = t.Rows(0)
        ID = CInt(r("ID"))
        ProviderType = CType(If(IsDBNull(r("PROVIDERTYPE")), 0, CInt(r("PROVIDERTYPE"))), modEnums.ProviderType)
        Name = If(IsDBNull(r("NAME")), "", CStr(r("NAME")))
        LastName = If(IsDBNull(r("LAST_NAME")), "", CStr(r("LAST_NAME")))
        Role = CInt(r("ROLE"))
        Status = CType(If(IsDBNull(r("STATUS")), 0, CInt(r("STATUS"))), ProviderStatus)
        Password = If(IsDBNull(r("PASSWORD")), "", CStr(r("PASSWORD")))
        Return True
    End Function

    ''' <summary>Saves the provider; a new one (ID 0 or less) takes the ID the database gives.</summary>
    Public Sub SaveProvider(ByVal objDB As cData)
        Dim Values As IDbDataParameter() = {New FbParameter("@PROVIDERTYPE", CInt(ProviderType)), New FbParameter("@NAME", Name), New FbParameter("@LAST_NAME", LastName),
                                            New FbParameter("@ROLE", Role), New FbParameter("@STATUS", CInt(Status)), New FbParameter("@PASSWORD", Password), New FbParameter("@ID", ID)}
        If ID > 0 Then
            objDB.ExecuteSQL("UPDATE PROVIDERS SET PROVIDERTYPE = @PROVIDERTYPE, NAME = @NAME, LAST_NAME = @LAST_NAME, ""ROLE"" = @ROLE, STATUS = @STATUS, ""PASSWORD"" = @PASSWORD WHERE ID = @ID", Values)
        Else
            ID = CInt(objDB.ExecuteScalar("INSERT INTO PROVIDERS (PROVIDERTYPE, NAME, LAST_NAME, ""ROLE"", STATUS, ""PASSWORD"", ID) VALUES (@PROVIDERTYPE, @NAME, @LAST_NAME, @ROLE, @STATUS, @PASSWORD, @ID) RETURNING ID", Values))
        End If
    End Sub

    ''' <summary>Deletes the provider; his appointments and patients keep no link to him.</summary>
    Public Sub DeleteProvider(ByVal objDB As cData)
        Dim p As Func(Of IDbDataParameter()) = Function() {New FbParameter("@ID", ID)}
        objDB.ExecuteSQL("UPDATE ASTHENWNRANDEVOU SET PROVIDERID = NULL WHERE PROVIDERID = @ID", p())
        objDB.ExecuteSQL("UPDATE ASTHENWNRANDEVOU SET OPERATORYID = NULL WHERE OPERATORYID = @ID", p())
        objDB.ExecuteSQL("UPDATE ASTHENEIS SET PROVIDERID = NULL WHERE PROVIDERID = @ID", p())
        objDB.ExecuteSQL("DELETE FROM PROVIDERS WHERE ID = @ID", p())
    End Sub

    ''' <summary>Whether some user has the administrator role (roles can be enabled only then).</summary>
    Public Shared Function AdministratorExist(ByVal objDB As cData) As Boolean
        Return CInt(objDB.ExecuteScalar("SELECT COUNT(*) FROM PROVIDERS WHERE ""ROLE"" = @ROLE", {New FbParameter("@ROLE", CInt(cUserRole.Roles.Administrator))})) > 0
    End Function

    ''' <summary>
    ''' Add gives the appointments that have no provider (or no operatory, for an operatory) to this
    ''' one, so the appointment book shows them under it; Delete takes his appointments from him.
    ''' </summary>
    Public Shared Sub SetResourceRelations(ByVal ProviderID As Integer, ByVal Type As modEnums.Provider, ByVal Relation As modEnums.ResourceRelations, ByVal objDB As cData)
        Dim Column As String = If(Type = modEnums.Provider.Iatros OrElse Type = modEnums.Provider.Odontiatros, "OPERATORYID", "PROVIDERID")
        Dim Values As IDbDataParameter() = {New FbParameter("@ID", ProviderID), New FbParameter("@RESOURCE_IDS", CStr(ProviderID))}
        If Relation = modEnums.ResourceRelations.Add Then
            objDB.ExecuteSQL(String.Format("UPDATE ASTHENWNRANDEVOU SET {0} = @ID, RESOURCE_IDS = @RESOURCE_IDS WHERE {0} IS NULL", Column), Values)
        Else
            objDB.ExecuteSQL(String.Format("UPDATE ASTHENWNRANDEVOU SET {0} = NULL, RESOURCE_IDS = NULL WHERE {0} = @ID", Column), {New FbParameter("@ID", ProviderID)})
        End If
    End Sub
End Class
