Imports System.Threading
Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Runs a list's query in the background, on a connection of its own, and hands the filled DataSet
''' back through onDatasetReturn on the thread of Ctl (the list control or form), so the list's
''' handler may touch its grid. A query that fails comes back as onDatabaseException; a connection
''' that cannot be opened or is lost during the query asks onConnectionRetry whether to try again.
''' </summary>
Public Class cAsyncDataReceiver
    Public Event onDatasetReturn(ByVal oDataset As DataSet)
    Public Event onDatabaseException(ByVal ex As Exception)
    Public Event onConnectionRetry(ByVal ex As Exception, ByVal sSQL As String, ByRef Retry As Boolean)

    ''' <summary>The database whose connection string the query's own connection takes.</summary>
    Public Property objDB As cData

    ''' <summary>The control or form on whose thread the events are raised.</summary>
    Public Property Ctl As Control

    ''' <summary>
    ''' Fills oDataset's table TableName with the rows of sSQL (columns the table lacks are added)
    ''' and raises onDatasetReturn with oDataset.
    ''' </summary>
    ''' <param name="RaiseConnectionError">With False a connection that cannot be opened or is lost is reported as onDatabaseException without asking.</param>
    ''' <param name="MaxRecords">The most rows to read, 0 for all.</param>
    ''' <param name="LoadInSameThread">Runs the query at once on the calling thread.</param>
    Public Sub GetDatasetInNewThread(ByVal sSQL As String, ByVal oDataset As DataSet, ByVal TableName As String, Optional ByVal RaiseConnectionError As Boolean = True, Optional ByVal MaxRecords As Integer = 0, Optional ByVal LoadInSameThread As Boolean = False)
        Dim ConnectionString As String = objDB.Connection.ConnectionString
        Dim Target As Control = Ctl
        Dim Context As SynchronizationContext = SynchronizationContext.Current
        Dim Query As ThreadStart = Sub() FillDataset(sSQL, oDataset, TableName, RaiseConnectionError, MaxRecords, ConnectionString, If(LoadInSameThread, Nothing, Target), If(LoadInSameThread, Nothing, Context))
        If LoadInSameThread Then
            Query()
        Else
            Dim Worker As New Thread(Query)
            Worker.IsBackground = True
            Worker.Start()
        End If
    End Sub

    Private Sub FillDataset(ByVal sSQL As String, ByVal oDataset As DataSet, ByVal TableName As String, ByVal RaiseConnectionError As Boolean, ByVal MaxRecords As Integer, ByVal ConnectionString As String, ByVal Target As Control, ByVal Context As SynchronizationContext)
        Dim db As cData = objDB.DBFace.Clone()
        Try
            Do
                Try
                    db.CreateConnection(ConnectionString, False)
                    Using cmd As New FbCommand(sSQL, db.Connection)
                        Using da As New FbDataAdapter(cmd)
                            da.Fill(oDataset, 0, MaxRecords, TableName)
                        End Using
                    End Using
                    Exit Do
                Catch ex As Exception When db.Connection.State <> ConnectionState.Open OrElse cData.IsConnectionError(ex)
                    Dim Retry As Boolean = False
                    If RaiseConnectionError Then OnCallerThread(Target, Context, True, Sub() RaiseEvent onConnectionRetry(ex, sSQL, Retry))
                    If Not Retry Then Throw
                    ' The pool may hold more connections that the server has cut: the retry opens a new one.
                    db.CloseConnection()
                    FbConnection.ClearPool(db.Connection)
                End Try
            Loop
            OnCallerThread(Target, Context, False, Sub() RaiseEvent onDatasetReturn(oDataset))
        Catch ex As Exception
            OnCallerThread(Target, Context, False, Sub() RaiseEvent onDatabaseException(ex))
        Finally
            db.CloseConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Runs Raise on the thread of Target, or else of the caller's synchronization context; with
    ''' neither (a call from the same thread) it runs at once.
    ''' </summary>
    Private Shared Sub OnCallerThread(ByVal Target As Control, ByVal Context As SynchronizationContext, ByVal Wait As Boolean, ByVal Raise As Action)
        If Target IsNot Nothing AndAlso Target.IsHandleCreated AndAlso Not Target.IsDisposed Then
            If Wait Then Target.Invoke(Raise) Else Target.BeginInvoke(Raise)
        ElseIf Context IsNot Nothing Then
            If Wait Then Context.Send(Sub(state) Raise(), Nothing) Else Context.Post(Sub(state) Raise(), Nothing)
        Else
            Raise()
        End If
    End Sub
End Class
