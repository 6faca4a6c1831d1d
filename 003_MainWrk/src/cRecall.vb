Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>A recall (RECALLS): when the holder (HOST, HOSTID) is to be called, and whether he was.</summary>
Public Class cRecall
    ''' <summary>
    ''' The cData given to the constructor is used by every load, insert, update and delete.
    ''' </summary>
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>The recall's ID as text, "" while not saved.</summary>
    Public Property ID As String = ""
    ''' <summary>
    ''' Together with HostID, this names the recall's holder; it is stored as the enum's integer
    ''' value.
    ''' </summary>
    Public Property Host As modEnums.Hosts
    Public Property HostID As String = ""
    Public Property RecallDate As Date = Now
    Public Property Recalled As Boolean
    Public Property RecallNotes As String = ""

    Public Sub LoadObjectWithData(ByVal RecallID As String)
        ' The text ID is converted with Val, so "12" gives 12 and text that does not start with a
        ' number gives 0.
        Dim t As DataTable = m_DB.GetDataSet("SELECT ID, ""HOST"", HOSTID, RECALLDATE, RECALLED, RECALLNOTES FROM RECALLS WHERE ID = @ID", {New FbParameter("@ID", CInt(Val(RecallID)))}).Tables(0)
        ' When no row matches, the method returns early and the properties keep their previous
        ' values.
        If t.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = t.Rows(0)
        ID = CStr(r("ID"))
        Host = CType(If(IsDBNull(r("HOST")), 0, CInt(r("HOST"))), modEnums.Hosts)
        HostID = If(IsDBNull(r("HOSTID")), "", CStr(r("HOSTID")))
        RecallDate = If(IsDBNull(r("RECALLDATE")), Date.MinValue, CDate(r("RECALLDATE")))
        ' A null RECALLED or 0 loads as False; any other integer loads as True.
        Recalled = Not IsDBNull(r("RECALLED")) AndAlso CInt(r("RECALLED")) <> 0
        RecallNotes = If(IsDBNull(r("RECALLNOTES")), "", CStr(r("RECALLNOTES")))
    End Sub

    ''' <summary>Saves a new recall and takes the ID the database gives.</summary>
    Public Sub Insert()
        ' Insert and Modify both take their parameters from Values; here the ID the database
        ' returns is stored as text.
        ID = CStr(m_DB.ExecuteScalar("INSERT INTO RECALLS (""HOST"", HOSTID, RECALLDATE, RECALLED, RECALLNOTES) VALUES (@HOST, @HOSTID, @RECALLDATE, @RECALLED, @RECALLNOTES) RETURNING ID", Values()))
    End Sub

    Public Sub Modify()
        Dim p As List(Of IDbDataParameter) = Values()
        ' While ID is still "", Val turns it into 0, so the update targets the row with ID 0.
        p.Add(New FbParameter("@ID", CInt(Val(ID))))
        m_DB.ExecuteSQL("UPDATE RECALLS SET ""HOST"" = @HOST, HOSTID = @HOSTID, RECALLDATE = @RECALLDATE, RECALLED = @RECALLED, RECALLNOTES = @RECALLNOTES WHERE ID = @ID", p)
    End Sub

    ''' <summary>
    ''' Deletes the row named by the argument, not by this object's ID property.
    ''' </summary>
    Public Sub Delete(ByVal RecallID As String)
        m_DB.ExecuteSQL("DELETE FROM RECALLS WHERE ID = @ID", {New FbParameter("@ID", CInt(Val(RecallID)))})
    End Sub

    Private Function Values() As List(Of IDbDataParameter)
        ' HostID goes through Val, so "" is sent as 0; Recalled is sent as 1 or 0.
        Return New List(Of IDbDataParameter) From {New FbParameter("@HOST", CInt(Host)), New FbParameter("@HOSTID", CInt(Val(HostID))), New FbParameter("@RECALLDATE", RecallDate),
                                                   New FbParameter("@RECALLED", If(Recalled, 1, 0)), New FbParameter("@RECALLNOTES", RecallNotes)}
    End Function
End Class
