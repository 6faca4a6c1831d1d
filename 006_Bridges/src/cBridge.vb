Imports System.Threading
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' A bridge: an external program (an imaging or x-ray viewer) started from its button on the main
''' bar with the selected patient's details in its command line. Kept in the BRIDGES table.
''' BridgeParameters names the details with the tags [ID], [ONOMA], [EPONIMO], [TIL1]-[TIL4],
''' [APPPATH], [GENISI], [AMKA], [POLI] and [DIEFTINSI], e.g. "/patient=[ID] /surname=[EPONIMO]".
''' </summary>
Public Class cBridge
    Public Property ID As Integer = -1
    Public Property ButtonTitle As String = ""
    Public Property BridgeApplication As String = ""
    Public Property BridgeParameters As String = ""
    ''' <summary>The process brought to the front after the launch (its name without ".exe").</summary>
    Public Property ProcessName As String = ""
    ''' <summary>Milliseconds to wait after the launch before looking for ProcessName.</summary>
    Public Property Timeout As Integer
    ''' <summary>The program starts with its window hidden.</summary>
    Public Property BridgeHide As Boolean
    Public Property objDB As DataWrk.cData

    Public Sub New()
    End Sub

    ''' <summary>A copy, so that FillParameters does not change the saved bridge.</summary>
    Public Sub New(ByVal Source As cBridge)
        ID = Source.ID
        ButtonTitle = Source.ButtonTitle
        BridgeApplication = Source.BridgeApplication
        BridgeParameters = Source.BridgeParameters
        ProcessName = Source.ProcessName
        Timeout = Source.Timeout
        BridgeHide = Source.BridgeHide
        objDB = Source.objDB
    End Sub

    Friend Sub New(ByVal Row As DataRow, ByVal oDB As DataWrk.cData)
        ID = CInt(Row("ID"))
        ButtonTitle = Row("BUTTON_TITLE").ToString
        BridgeApplication = Row("BRIDGE_APPLICATION").ToString
        BridgeParameters = Row("BRIDGE_PARAMETERS").ToString
        ProcessName = Row("PROCESS_NAME").ToString
        Timeout = If(IsDBNull(Row("TIMEOUT")), 0, CInt(Row("TIMEOUT")))
        BridgeHide = Not IsDBNull(Row("BRIDGE_HIDE")) AndAlso CInt(Row("BRIDGE_HIDE")) <> 0
        objDB = oDB
    End Sub

    Private Function FieldParameters() As List(Of IDbDataParameter)
        Return New List(Of IDbDataParameter) From {
            New FbParameter("@BUTTON_TITLE", ButtonTitle),
            New FbParameter("@BRIDGE_APPLICATION", BridgeApplication),
            New FbParameter("@BRIDGE_PARAMETERS", BridgeParameters),
            New FbParameter("@PROCESS_NAME", ProcessName),
            New FbParameter("@TIMEOUT", Timeout),
            New FbParameter("@BRIDGE_HIDE", If(BridgeHide, 1, 0))}
    End Function

    ''' <summary>Saves a new bridge and takes the ID the database gives it.</summary>
    Public Sub Insert()
        ID = CInt(objDB.ExecuteScalar("INSERT INTO BRIDGES (BUTTON_TITLE, BRIDGE_APPLICATION, BRIDGE_PARAMETERS, PROCESS_NAME, TIMEOUT, BRIDGE_HIDE) VALUES (@BUTTON_TITLE, @BRIDGE_APPLICATION, @BRIDGE_PARAMETERS, @PROCESS_NAME, @TIMEOUT, @BRIDGE_HIDE) RETURNING ID", FieldParameters()))
    End Sub

    Public Sub Update()
        Dim p As List(Of IDbDataParameter) = FieldParameters()
        p.Add(New FbParameter("@ID", ID))
        objDB.ExecuteSQL("UPDATE BRIDGES SET BUTTON_TITLE = @BUTTON_TITLE, BRIDGE_APPLICATION = @BRIDGE_APPLICATION, BRIDGE_PARAMETERS = @BRIDGE_PARAMETERS, PROCESS_NAME = @PROCESS_NAME, TIMEOUT = @TIMEOUT, BRIDGE_HIDE = @BRIDGE_HIDE WHERE ID = @ID", p)
    End Sub

    Public Sub Delete()
        objDB.ExecuteSQL("DELETE FROM BRIDGES WHERE ID = @ID", {New FbParameter("@ID", ID)})
    End Sub

    ''' <summary>Puts the patient's details in place of their tags in BridgeParameters.</summary>
    Public Sub FillParameters(ByVal ID As String, ByVal Onoma As String, ByVal Eponimo As String, ByVal Til1 As String, ByVal Til2 As String, ByVal Til3 As String, ByVal Til4 As String, ByVal AppPath As String, ByVal Genisi As String, ByVal AMKA As String, ByVal Poli As String, ByVal Dieftinsi As String)
        Dim tags As New Dictionary(Of String, String) From {
            {"[ID]", ID}, {"[ONOMA]", Onoma}, {"[EPONIMO]", Eponimo}, {"[TIL1]", Til1}, {"[TIL2]", Til2},
            {"[TIL3]", Til3}, {"[TIL4]", Til4}, {"[APPPATH]", AppPath}, {"[GENISI]", Genisi},
            {"[AMKA]", AMKA}, {"[POLI]", Poli}, {"[DIEFTINSI]", Dieftinsi}}
        For Each t As KeyValuePair(Of String, String) In tags
            BridgeParameters = Replace(BridgeParameters, t.Key, If(t.Value, ""), , , CompareMethod.Text)
        Next
    End Sub

    ''' <summary>
    ''' Starts BridgeApplication with BridgeParameters. A relative path that names a file in the
    ''' program folder (AppPath) is taken from there.
    ''' </summary>
    Public Sub LaunchBridgeApplication(ByVal AppPath As String)
        Dim app As String = BridgeApplication
        If Not IO.Path.IsPathRooted(app) AndAlso IO.File.Exists(IO.Path.Combine(AppPath, app)) Then app = IO.Path.Combine(AppPath, app)
        Dim psi As New ProcessStartInfo(app, BridgeParameters)
        If BridgeHide Then psi.WindowStyle = ProcessWindowStyle.Hidden
        Process.Start(psi)
    End Sub

    ''' <summary>
    ''' On a new thread: waits Timeout ms, then brings the window of ProcessName to the front,
    ''' trying ErrorsAllowed times SleepDuration ms apart while the process is not there yet.
    ''' </summary>
    Public Sub SetFocusWithNewThread(ByVal ProcessName As String, ByVal Timeout As Integer, ByVal ErrorsAllowed As Integer, ByVal SleepDuration As Integer)
        Dim name As String = ProcessName.Trim
        If name.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then name = name.Substring(0, name.Length - 4)
        Dim t As New Thread(Sub()
                                Thread.Sleep(Math.Max(0, Timeout))
                                For i As Integer = 1 To Math.Max(1, ErrorsAllowed)
                                    Try
                                        Dim ps() As Process = Process.GetProcessesByName(name)
                                        If ps.Length > 0 Then
                                            AppActivate(ps(0).Id)
                                            Exit Sub
                                        End If
                                    Catch ex As Exception
                                        ' The window is not ready yet: try again.
                                    End Try
                                    Thread.Sleep(Math.Max(0, SleepDuration))
                                Next
                            End Sub) With {.IsBackground = True, .Name = "cBridge focus"}
        t.Start()
    End Sub
End Class
