Imports System.IO
Imports System.Net
Imports System.Threading
Imports Xunit
Imports Network

''' <summary>cDownloader against an HttpListener on a free loopback port.</summary>
Public Class cDownloaderTests
    Implements IDisposable

    Private ReadOnly listener As New HttpListener
    Private ReadOnly baseUrl As String
    ''' <summary>
    ''' 20000 bytes cycling through 0 to 250, so the bytes differ from chunk to chunk and a
    ''' misplaced chunk would change the file compared at the end.
    ''' </summary>
    Private ReadOnly payload As Byte() = Enumerable.Range(0, 20000).Select(Function(i) CByte(i Mod 251)).ToArray()

    Public Sub New()
        ' Binding to port 0 lets the system pick a free loopback port, which is released right
        ' away so the HttpListener can claim it.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        baseUrl = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(baseUrl)
        listener.Start()
        ' A background thread keeps the serving loop from holding the test process open.
        Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
    End Sub

    ''' <summary>
    ''' Answers requests one at a time: /update.zip gets the payload with its length set first, and
    ''' any other path gets a 404. Once Dispose closes the listener, GetContext throws, and the
    ''' empty Catch ends the loop.
    ''' </summary>
    Private Sub Serve()
        Try
            Do
                Dim ctx As HttpListenerContext = listener.GetContext()
                If ctx.Request.Url.AbsolutePath = "/update.zip" Then
                    ctx.Response.ContentLength64 = payload.Length
                    ctx.Response.OutputStream.Write(payload, 0, payload.Length)
                Else
                    ctx.Response.StatusCode = 404
                End If
                ctx.Response.Close()
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With a 4096-byte buffer the 20000-byte payload needs five reads: 4 × 4096 = 16384, plus
    ''' 3616. That is why at least five progress reports are expected.
    ''' </summary>
    Private Function NewDownloader(ByVal remote As String, ByVal local As String) As cDownloader
        Dim d As New cDownloader
        d.ResetAll()
        d.Buffersize = 4096
        d.RemoteFile = baseUrl & remote
        d.LocalFile = local
        Return d
    End Function

    <Fact>
    Public Sub DownloadsFileReportingProgressAndCompletion()
        Dim local As String = Path.GetTempFileName()
        Dim d As cDownloader = NewDownloader("update.zip", local)
        ' started begins at -1 so that a missing DownloadStarted event fails the length check.
        Dim started As Integer = -1, positions As New List(Of Integer), done As New ManualResetEvent(False)
        AddHandler d.DownloadStarted, Sub() started = d.FileLength
        AddHandler d.DownloadProgress, Sub(n As Integer, pos As Integer, len As Integer) positions.Add(pos)
        AddHandler d.DownloadComplete, Sub() done.Set()
        ' The error event also releases the wait, so a failure ends early instead of running into
        ' the timeout.
        AddHandler d.DownloadError, Sub(ex As Exception) done.Set()
        d.DownloadToFile()
        Assert.True(done.WaitOne(10000))
        Assert.Equal(payload.Length, started)
        Assert.True(positions.Count >= 5)
        Assert.Equal(payload.Length, positions.Last())
        Assert.False(d.Active)
        Assert.Equal(payload, File.ReadAllBytes(local))
    End Sub

    <Fact>
    Public Sub MissingFileRaisesDownloadError()
        ' The server answers this path with a 404, which should reach DownloadError and not
        ' DownloadComplete.
        Dim d As cDownloader = NewDownloader("missing.zip", Path.GetTempFileName())
        Dim err As Exception = Nothing, completed As Boolean, done As New ManualResetEvent(False)
        AddHandler d.DownloadComplete, Sub()
                                           completed = True
                                           done.Set()
                                       End Sub
        AddHandler d.DownloadError, Sub(ex As Exception)
                                        err = ex
                                        done.Set()
                                    End Sub
        d.DownloadToFile()
        Assert.True(done.WaitOne(10000))
        Assert.False(completed)
        Assert.IsType(Of WebException)(err)
    End Sub

    ''' <summary>
    ''' Closing the listener also ends the Serve loop.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
