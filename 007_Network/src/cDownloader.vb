Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' Downloads RemoteFile (HTTP) into LocalFile on a worker thread, Buffersize bytes at a time.
''' Pause holds the transfer, Abort ends it. The Download* events are raised on SyncObject's
''' thread when SyncObject is set (the form that shows the progress), otherwise on the worker.
''' </summary>
Public Class cDownloader
    Public Event DownloadStarted()
    Public Event DownloadProgress(ByVal iByteCount As Integer, ByVal iPosition As Integer, ByVal iLength As Integer)
    Public Event DownloadComplete()
    Public Event DownloadAborted()
    Public Event DownloadError(ByVal ex As Exception)

    Public Property RemoteFile As String = ""
    Public Property LocalFile As String = ""
    Public Property Buffersize As Integer = 8192
    Public Property SyncObject As ISynchronizeInvoke
    Public Property Pause As Boolean
    Public Property Abort As Boolean

    Private m_Active As Boolean
    Private m_FileLength As Integer
    Private m_FilePosition As Integer

    ''' <summary>True while the worker thread transfers the file.</summary>
    Public ReadOnly Property Active As Boolean
        Get
            Return m_Active
        End Get
    End Property

    ''' <summary>The size the server announced, in bytes (0 when it gave none).</summary>
    Public ReadOnly Property FileLength As Integer
        Get
            Return m_FileLength
        End Get
    End Property

    ''' <summary>Bytes written to LocalFile so far.</summary>
    Public ReadOnly Property FilePosition As Integer
        Get
            Return m_FilePosition
        End Get
    End Property

    ''' <summary>Clears the flags and counters of a previous download.</summary>
    Public Sub ResetAll()
        Pause = False
        Abort = False
        m_FileLength = 0
        m_FilePosition = 0
    End Sub

    ''' <summary>Starts the download on a background thread and returns at once.</summary>
    Public Sub DownloadToFile()
        m_Active = True
        Dim t As New Thread(AddressOf DownloadThread) With {.IsBackground = True, .Name = "cDownloader"}
        t.Start()
    End Sub

    Private Sub DownloadThread()
        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(RemoteFile), HttpWebRequest)
            Using resp As WebResponse = req.GetResponse(), rs As Stream = resp.GetResponseStream(), fs As New FileStream(LocalFile, FileMode.Create, FileAccess.Write)
                m_FileLength = CInt(Math.Max(0, resp.ContentLength))
                m_FilePosition = 0
                Raise(Sub() RaiseEvent DownloadStarted())
                Dim buf(Math.Max(1, Buffersize) - 1) As Byte
                Do
                    While Pause AndAlso Not Abort
                        Thread.Sleep(100)
                    End While
                    If Abort Then
                        m_Active = False
                        Raise(Sub() RaiseEvent DownloadAborted())
                        Exit Sub
                    End If
                    Dim n As Integer = rs.Read(buf, 0, buf.Length)
                    If n <= 0 Then Exit Do
                    fs.Write(buf, 0, n)
                    m_FilePosition += n
                    Dim pos As Integer = m_FilePosition
                    Raise(Sub() RaiseEvent DownloadProgress(n, pos, m_FileLength))
                Loop
            End Using
            m_Active = False
            Raise(Sub() RaiseEvent DownloadComplete())
        Catch ex As Exception
            m_Active = False
            Raise(Sub() RaiseEvent DownloadError(ex))
        End Try
    End Sub

    ''' <summary>Runs the event raiser on SyncObject's thread, or here when there is none.</summary>
    Private Sub Raise(ByVal RaiseIt As Action)
        Dim so As ISynchronizeInvoke = SyncObject
        If so IsNot Nothing AndAlso so.InvokeRequired Then
            Try
                so.Invoke(RaiseIt, Nothing)
            Catch ex As ObjectDisposedException
                ' The form closed while the download ran: nobody is left to tell.
            Catch ex As InvalidOperationException
            End Try
        Else
            RaiseIt()
        End If
    End Sub
End Class
