Imports Xunit
Imports Bridges

Public Class cBridgeTests
    <Fact>
    Public Sub FillParametersPutsPatientFieldsWhereTheTagsAre()
        ' Each tag is replaced by one of the FillParameters arguments. Here "17" goes to [ID],
        ' "Maria" to [ONOMA], "Papa" to [Eponimo], "699" to [TIL2], "Athina" to [POLI] and "Odos
        ' 1" to [DIEFTINSI]. The "210" and the two empty arguments appear nowhere in the expected
        ' text.
        Dim b As New cBridge With {.BridgeParameters = "/id=[ID] /name=""[Eponimo] [ONOMA]"" /tel=[TIL2] /amka=[AMKA] /dir=[APPPATH] /born=[GENISI] /at=[DIEFTINSI], [POLI]"}
        b.FillParameters("17", "Maria", "Papa", "210", "699", "", "", "/opt/app", "1980", "12345678901", "Athina", "Odos 1")
        Assert.Equal("/id=17 /name=""Papa Maria"" /tel=699 /amka=12345678901 /dir=/opt/app /born=1980 /at=Odos 1, Athina", b.BridgeParameters)
    End Sub

    <Fact>
    Public Sub InsertUpdateDeleteAreReadBackByTheCollection()
        Dim db As New DataWrk.cData(TestDb.Create("bridges"))
        Dim b As New cBridge With {.objDB = db, .ButtonTitle = "Xray", .BridgeApplication = "viewer.exe", .BridgeParameters = "[ID]", .ProcessName = "viewer", .Timeout = 500, .BridgeHide = True}
        b.Insert()
        b.ButtonTitle = "Xray 2"
        b.Update()
        Dim col As New cBridgesCollection With {.oDB = db}
        col.LoadObjectsInCollection(True)
        ' Assert.Single fails unless exactly one bridge is read back, so the database from TestDb
        ' must hold no other bridges.
        Dim saved As cBridge = Assert.Single(col)
        Assert.Equal(b.ID, saved.ID)
        Assert.Equal("Xray 2", saved.ButtonTitle)
        Assert.True(saved.BridgeHide)
        Assert.Equal(500, saved.Timeout)
        saved.Delete()
        ' The collection is loaded again, so Assert.Empty checks the database after Delete and not
        ' the earlier load.
        col.LoadObjectsInCollection(True)
        Assert.Empty(col)
    End Sub
End Class
