''' <summary>The saved bridges, in the order they were added.</summary>
Public Class cBridgesCollection
    Inherits List(Of cBridge)

    Public Property oDB As DataWrk.cData

    ''' <summary>Reads the BRIDGES table into the collection, emptied first when Clear is True.</summary>
    Public Sub LoadObjectsInCollection(ByVal Clear As Boolean)
        If Clear Then Me.Clear()
        For Each r As DataRow In oDB.GetDataSet("SELECT ID, BUTTON_TITLE, BRIDGE_APPLICATION, BRIDGE_PARAMETERS, PROCESS_NAME, TIMEOUT, BRIDGE_HIDE FROM BRIDGES ORDER BY ID").Tables(0).Rows
            Add(New cBridge(r, oDB))
        Next
    End Sub
End Class
