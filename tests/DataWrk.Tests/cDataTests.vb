Imports Xunit
Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

Public Class cDataTests
    Private ReadOnly db As cData

    Public Sub New()
        db = New cData(TestDb.Create("datawrk"))
    End Sub

    <Fact>
    Public Sub ParameterisedInsertIsReadBackByQuery()
        db.ExecuteSQL("INSERT INTO FARMAKA (ID, DESCRIPTION) VALUES (@ID, @DESCRIPTION)", {New FbParameter("@ID", 42), New FbParameter("@DESCRIPTION", "Amoxicillin")})
        Dim ds As DataSet = db.GetDataSet("SELECT ID, DESCRIPTION FROM FARMAKA")
        Assert.Equal(42, CInt(ds.Tables(0).Rows(0)("ID")))
        Assert.Equal("Amoxicillin", ds.Tables(0).Rows(0)("DESCRIPTION"))
        ' Nothing is passed as the parameter list for a query that takes none, and Using disposes
        ' the reader.
        Using dr As IDataReader = db.GetDataReader("SELECT COUNT(*) FROM FARMAKA", Nothing)
            Assert.True(dr.Read())
            Assert.Equal(1, CInt(dr(0)))
        End Using
    End Sub

    <Fact>
    Public Sub ExecuteSQLArrayRollsBackAllWhenOneStatementFails()
        ' The first insert is valid and the second names a missing table, so the array must throw
        ' and leave FARMAKA empty, with both statements running as one unit.
        Assert.ThrowsAny(Of Exception)(Sub() db.ExecuteSQLArray({"INSERT INTO FARMAKA (ID) VALUES (1)", "INSERT INTO NO_SUCH_TABLE (ID) VALUES (2)"}))
        Assert.Equal(0, db.GetDataSet("SELECT ID FROM FARMAKA").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub UnreachableServerRaisesConnectionErrorUntilRetryIsFalse()
        Dim cs As String = TestDb.Create("datawrk")
        Dim lost As New cData(cs)
        ' The connection is closed first so that the next query has to open a new one, now on port
        ' 3059 instead of 3050.
        lost.Connection.Close()
        lost.Connection.ConnectionString = cs.Replace("Port=3050", "Port=3059")
        Dim raised As Integer = 0
        ' The handler receives the failing SQL and decides through ByRef Retry: true on the first
        ' call and false on the second, so the query is tried twice before the error reaches the
        ' caller.
        AddHandler lost.onConnectionError, Sub(ex As Exception, sSQL As String, ByRef Retry As Boolean)
                                               raised += 1
                                               Assert.Equal("SELECT ID FROM FARMAKA", sSQL)
                                               Retry = raised < 2
                                           End Sub
        Assert.ThrowsAny(Of Exception)(Function() lost.GetDataSet("SELECT ID FROM FARMAKA"))
        Assert.Equal(2, raised)
    End Sub

    <Fact>
    Public Sub QueryOnACutConnectionAsksAndRetryReconnects()
        ' Pooling is switched on here, unlike in the string TestDb gives, and CutAttachments then
        ' drops the server's attachments under the open connection.
        Dim cs As String = TestDb.Create("datawrk").Replace("Pooling=false", "Pooling=true")
        Dim cut As New cData(cs)
        cut.ExecuteSQL("INSERT INTO FARMAKA (ID) VALUES (1)")
        TestDb.CutAttachments(cs)
        Dim raised As Integer = 0
        AddHandler cut.onConnectionError, Sub(ex As Exception, sSQL As String, ByRef Retry As Boolean)
                                              raised += 1
                                              Retry = raised < 3
                                          End Sub
        ' The query fails once on the cut connection, the handler answers Retry = True (raised 1 <
        ' 3), and the reconnected query returns the row, so the handler runs only once.
        Assert.Equal(1, cut.GetDataSet("SELECT ID FROM FARMAKA WHERE ID = @ID", {New FbParameter("@ID", 1)}).Tables(0).Rows.Count)
        Assert.Equal(1, raised)
    End Sub
End Class
