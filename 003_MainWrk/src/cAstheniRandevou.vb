Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' A patient's appointments (ASTHENWNRANDEVOU): the first, last and next of them, deleting one,
''' and the background work of the appointment book: the status that changes by itself and the
''' appointments that delete themselves once their time has passed.
''' </summary>
Public Class cAstheniRandevou
    Public Property oObjDB As cData

    ''' <summary>
    ''' Appointments still pending whose end has passed and that ask for it (AUTOKATASTASI) become
    ''' done.
    ''' </summary>
    Public Sub ModifyAutoKatastasi()
        oObjDB.ExecuteSQL("UPDATE ASTHENWNRANDEVOU SET KATASTASI = @DONE, LASTMODIFICATIONTIME = @NOW WHERE AUTOKATASTASI = 1 AND KATASTASI = @PENDING AND LIKSI < @NOW",
                          {New FbParameter("@DONE", CInt(modEnums.KatastasiRandevou.Done)), New FbParameter("@PENDING", CInt(modEnums.KatastasiRandevou.Pending)), New FbParameter("@NOW", Now)})
    End Sub

    ''' <summary>Appointments marked to delete themselves (AUTODELETE) go once their end has passed.</summary>
    Public Sub DeleteAutoDelete()
        oObjDB.ExecuteSQL("DELETE FROM ASTHENWNRANDEVOU WHERE AUTODELETE = 1 AND LIKSI < @NOW", {New FbParameter("@NOW", Now)})
    End Sub

    ''' <summary>Deletes the appointment from the database (FromDatabase, as the caller asks).</summary>
    Public Sub Delete(ByVal ID As String, ByVal FromDatabase As Boolean)
        If FromDatabase Then oObjDB.ExecuteSQL("DELETE FROM ASTHENWNRANDEVOU WHERE ID = @ID", {New FbParameter("@ID", CInt(Val(ID)))})
    End Sub

    ''' <summary>The start of the patient's first appointment, "" for none.</summary>
    Public Function FirstRandevou(ByVal IDAstheni As String) As String
        Return Enarksi("SELECT MIN(ENARKSI) FROM ASTHENWNRANDEVOU WHERE IDASTHENI = @ID", IDAstheni)
    End Function

    ''' <summary>The start of the patient's latest appointment up to now, "" for none.</summary>
    Public Function LastRandevou(ByVal IDAstheni As String) As String
        Return Enarksi("SELECT MAX(ENARKSI) FROM ASTHENWNRANDEVOU WHERE IDASTHENI = @ID AND ENARKSI <= @NOW", IDAstheni)
    End Function

    ''' <summary>The start of the patient's next appointment, "" for none.</summary>
    Public Function NextRandevou(ByVal IDAstheni As String) As String
        Return Enarksi("SELECT MIN(ENARKSI) FROM ASTHENWNRANDEVOU WHERE IDASTHENI = @ID AND ENARKSI > @NOW", IDAstheni)
    End Function

    Private Function Enarksi(ByVal sSQL As String, ByVal IDAstheni As String) As String
        Dim Parameters As New List(Of IDbDataParameter) From {New FbParameter("@ID", CInt(Val(IDAstheni)))}
        If sSQL.Contains("@NOW") Then Parameters.Add(New FbParameter("@NOW", Now))
        Dim Value As Object = oObjDB.ExecuteScalar(sSQL, Parameters)
        Return If(Value Is Nothing OrElse IsDBNull(Value), "", CDate(Value).ToString("g"))
    End Function
End Class
