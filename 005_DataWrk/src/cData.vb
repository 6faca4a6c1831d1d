Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The program's database object (PubObjDB): one Firebird connection and the query calls the
''' program makes through it. A query that loses its connection raises onConnectionError and runs
''' again while the handler sets Retry to True; with Retry False the error goes to the caller.
''' </summary>
Public Class cData
    Public Event onConnectionError(ByVal ex As Exception, ByVal sSQL As String, ByRef Retry As Boolean)

    Private m_Connection As FbConnection
    Private m_DBFace As DBFace
    Private m_RaiseConnectionError As Boolean = True

    Public Sub New()
        m_DBFace = New DBFace(Me)
    End Sub

    Public Sub New(ByVal ConnectionString As String)
        Me.New()
        CreateConnection(ConnectionString)
    End Sub

    Public Property Connection() As FbConnection
        Get
            Return m_Connection
        End Get
        Set(ByVal value As FbConnection)
            m_Connection = value
        End Set
    End Property

    ''' <summary>The SQL dialect helpers of this database, and the way to clone this object.</summary>
    Public ReadOnly Property DBFace() As DBFace
        Get
            Return m_DBFace
        End Get
    End Property

    ''' <summary>
    ''' Builds the connection from the connection string and opens it. With RaiseConnectionError
    ''' False (a clone working on another thread) a lost connection throws instead of asking.
    ''' </summary>
    Public Sub CreateConnection(ByVal ConnectionString As String, Optional ByVal RaiseConnectionError As Boolean = True)
        m_RaiseConnectionError = RaiseConnectionError
        m_Connection = New FbConnection(ConnectionString)
        m_Connection.Open()
    End Sub

    Public Sub CloseConnection()
        If m_Connection IsNot Nothing Then m_Connection.Close()
    End Sub

    Public Function GetDataSet(ByVal sSQL As String, Optional ByVal Parameters As IEnumerable(Of IDbDataParameter) = Nothing) As DataSet
        Return Run(sSQL, Function()
                             Dim ds As New DataSet
                             Using cmd As FbCommand = NewCommand(sSQL, Parameters, Nothing)
                                 Using da As New FbDataAdapter(cmd)
                                     da.Fill(ds)
                                 End Using
                             End Using
                             Return ds
                         End Function)
    End Function

    ''' <summary>The caller reads and closes the reader.</summary>
    Public Function GetDataReader(ByVal sSQL As String, Optional ByVal Parameters As IEnumerable(Of IDbDataParameter) = Nothing) As IDataReader
        Return Run(sSQL, Function() CType(NewCommand(sSQL, Parameters, Nothing).ExecuteReader(), IDataReader))
    End Function

    ''' <summary>Runs a statement and returns the number of rows it touched.</summary>
    Public Function ExecuteSQL(ByVal sSQL As String, Optional ByVal Parameters As IEnumerable(Of IDbDataParameter) = Nothing) As Integer
        Return Run(sSQL, Function()
                             Using cmd As FbCommand = NewCommand(sSQL, Parameters, Nothing)
                                 Return cmd.ExecuteNonQuery()
                             End Using
                         End Function)
    End Function

    ''' <summary>Returns the first column of the first row, or Nothing.</summary>
    Public Function ExecuteScalar(ByVal sSQL As String, Optional ByVal Parameters As IEnumerable(Of IDbDataParameter) = Nothing) As Object
        Return Run(sSQL, Function()
                             Using cmd As FbCommand = NewCommand(sSQL, Parameters, Nothing)
                                 Return cmd.ExecuteScalar()
                             End Using
                         End Function)
    End Function

    ''' <summary>Runs the statements in one transaction: all of them or none.</summary>
    Public Sub ExecuteSQLArray(ByVal SQLs() As String)
        Run(String.Join(";" & vbCrLf, SQLs), Function()
                                                  Using trans As FbTransaction = m_Connection.BeginTransaction()
                                                      For Each sSQL As String In SQLs
                                                          Using cmd As FbCommand = NewCommand(sSQL, Nothing, trans)
                                                              cmd.ExecuteNonQuery()
                                                          End Using
                                                      Next
                                                      trans.Commit()
                                                  End Using
                                                  Return True
                                              End Function)
    End Sub

    Private Function NewCommand(ByVal sSQL As String, ByVal Parameters As IEnumerable(Of IDbDataParameter), ByVal trans As FbTransaction) As FbCommand
        Dim cmd As New FbCommand(sSQL, m_Connection, trans)
        If Parameters IsNot Nothing Then
            ' A copy of each: a retried query adds them again, and a parameter belongs to one command.
            For Each p As IDbDataParameter In Parameters
                cmd.Parameters.Add(CType(p, ICloneable).Clone())
            Next
        End If
        Return cmd
    End Function

    ''' <summary>
    ''' Opens the connection when it is closed and runs the query. A connection error is raised
    ''' as onConnectionError, and the query runs again while Retry is True.
    ''' </summary>
    Private Function Run(Of T)(ByVal sSQL As String, ByVal Query As Func(Of T)) As T
        Do
            Try
                If m_Connection.State <> ConnectionState.Open Then
                    FbConnection.ClearPool(m_Connection)
                    m_Connection.Open()
                End If
                Return Query()
            Catch ex As Exception When IsConnectionError(ex)
                Dim Retry As Boolean = False
                If m_RaiseConnectionError Then RaiseEvent onConnectionError(ex, sSQL, Retry)
                If Not Retry Then Throw
                Try
                    m_Connection.Close()
                Catch
                End Try
            End Try
        Loop
    End Function

    ''' <summary>Whether ex tells of a connection that is lost or cannot be reached.</summary>
    Public Shared Function IsConnectionError(ByVal ex As Exception) As Boolean
        If TypeOf ex Is System.Net.Sockets.SocketException OrElse TypeOf ex Is System.IO.IOException Then Return True
        Dim fbEx As FbException = TryCast(ex, FbException)
        ' 335544721 network error, 335544726 error reading from the connection,
        ' 335544727 error writing to the connection, 335544741 connection lost, 335544856 connection shutdown.
        If fbEx IsNot Nothing Then Return fbEx.ErrorCode = 335544856 OrElse fbEx.ErrorCode = 335544721 OrElse fbEx.ErrorCode = 335544726 OrElse fbEx.ErrorCode = 335544727 OrElse fbEx.ErrorCode = 335544741 OrElse TypeOf fbEx.InnerException Is System.Net.Sockets.SocketException OrElse TypeOf fbEx.InnerException Is System.IO.IOException
        Return False
    End Function
End Class
