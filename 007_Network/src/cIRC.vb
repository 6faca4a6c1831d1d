Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' The connection to an IRC server: Connect registers ClientInfo's nick and user, a reader thread
''' raises LineReceived for each line the server sends, and onDisconnect when the link closes.
''' </summary>
Public Class cIRC
    Public Event onConnect(ByVal RemoteHost As String, ByVal RemotePort As Integer)
    Public Event onDisconnect()
    Public Event LineReceived(ByVal Line As String)

    Public Property RemoteHost As String = ""
    Public Property RemotePort As Integer = 6667
    Public Property ClientInfo As New UserInfo

    Private m_Client As TcpClient
    Private m_Writer As StreamWriter

    Public ReadOnly Property Connected As Boolean
        Get
            Return m_Client IsNot Nothing AndAlso m_Client.Connected
        End Get
    End Property

    Public Sub Connect()
        m_Client = New TcpClient(RemoteHost, RemotePort)
        Dim enc As New UTF8Encoding(False)
        m_Writer = New StreamWriter(m_Client.GetStream(), enc) With {.NewLine = vbCrLf, .AutoFlush = True}
        Dim reader As New StreamReader(m_Client.GetStream(), enc)
        Send("NICK " & ClientInfo.Nick)
        Send("USER " & ClientInfo.User & " 0 * :" & ClientInfo.Message)
        RaiseEvent onConnect(RemoteHost, RemotePort)
        Dim t As New Thread(Sub() ReadLines(reader)) With {.IsBackground = True, .Name = "cIRC reader"}
        t.Start()
    End Sub

    Private Sub ReadLines(ByVal reader As StreamReader)
        Try
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Exit Do
                If line <> "" Then RaiseEvent LineReceived(line)
            Loop
        Catch ex As Exception
            ' Disconnect closes the socket under the reader: that ends the loop too.
        End Try
        If m_Client IsNot Nothing Then m_Client.Close()
        RaiseEvent onDisconnect()
    End Sub

    ''' <summary>Sends one protocol line; the line end is added here.</summary>
    Public Sub Send(ByVal Line As String)
        SyncLock Me
            m_Writer.WriteLine(Line)
        End SyncLock
    End Sub

    Public Sub Disconnect()
        Try
            Send("QUIT")
        Catch ex As Exception
        End Try
        If m_Client IsNot Nothing Then m_Client.Close()
    End Sub
End Class
