Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>A medicine of the practice's list (FARMAKA): its description, dosage and comments.</summary>
Public Class cFarmako
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>The medicine's ID as text, "" while not saved.</summary>
    Public Property ID As String = ""
    Public Property Description As String = ""
    Public Property Dosologia As String = ""
    Public Property Sxolia As String = ""

    ''' <summary>Saves a new medicine and takes the ID the database gives.</summary>
    Public Sub Insert()
        ID = CStr(m_DB.ExecuteScalar("INSERT INTO FARMAKA (DESCRIPTION, DOSOLOGIA, SXOLIA) VALUES (@DESCRIPTION, @DOSOLOGIA, @SXOLIA) RETURNING ID", Values()))
    End Sub

    Public Sub Modify()
        Dim p As List(Of IDbDataParameter) = Values()
        p.Add(IDParameter(ID))
        m_DB.ExecuteSQL("UPDATE FARMAKA SET DESCRIPTION = @DESCRIPTION, DOSOLOGIA = @DOSOLOGIA, SXOLIA = @SXOLIA WHERE ID = @ID", p)
    End Sub

    Public Sub Delete(ByVal FarmakoID As String)
        m_DB.ExecuteSQL("DELETE FROM FARMAKA WHERE ID = @ID", {IDParameter(FarmakoID)})
    End Sub

    Private Function Values() As List(Of IDbDataParameter)
        Return New List(Of IDbDataParameter) From {New FbParameter("@DESCRIPTION", Description), New FbParameter("@DOSOLOGIA", Dosologia), New FbParameter("@SXOLIA", Sxolia)}
    End Function

    Private Shared Function IDParameter(ByVal FarmakoID As String) As FbParameter
        Return New FbParameter("@ID", CInt(Val(FarmakoID)))
    End Function
End Class
