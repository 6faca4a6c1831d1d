Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Runs the web services stand-in (Services.exe, copied beside the tests) under mono on a free
''' port of 127.0.0.1 with the given packages folder; Dispose stops it.
''' </summary>
Public Class cServicesHost
    Implements IDisposable

    Private ReadOnly oProcess As Process

    ''' <summary>http://127.0.0.1:port/ of the running stand-in.</summary>
    Public ReadOnly BaseUrl As String

    Public Sub New(ByVal sPackagesFolder As String)
        Dim oFreePort As New TcpListener(IPAddress.Loopback, 0)
        oFreePort.Start()
        Dim iPort As Integer = CType(oFreePort.LocalEndpoint, IPEndPoint).Port
        oFreePort.Stop()
        BaseUrl = String.Format("http://127.0.0.1:{0}/", iPort)
        Dim sExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Services.exe")
        oProcess = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}""", sExe, iPort, sPackagesFolder)) With {.UseShellExecute = False})
        Dim dGiveUp As Date = Now.AddSeconds(20)
        Do
            Try
                Using oClient As New TcpClient("127.0.0.1", iPort)
                End Using
                Exit Do
            Catch ex As SocketException When Now < dGiveUp
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not oProcess.HasExited Then oProcess.Kill()
        oProcess.Dispose()
    End Sub

End Class
