Imports System.Threading

Namespace Btech.Async

    ''' <summary>
    ''' A background job the AsyncServiceProvider runs: DoWork every Interval, and at the next tick
    ''' when RunOnNextTick asks for it. DoWork runs on a pool thread, never two at a time.
    ''' </summary>
    Public MustInherit Class AsyncWorker
        ''' <summary>Time between two runs; TimeSpan.Zero runs it only when asked.</summary>
        Public Property Interval As TimeSpan = TimeSpan.Zero
        Friend NextRun As DateTime = DateTime.MinValue
        Friend RunRequested As Boolean

        Public MustOverride Sub DoWork()
    End Class

    ''' <summary>
    ''' Runs the registered workers on a timer (one tick a second by default). A worker added runs
    ''' at the next tick and then every Interval. An exception in a worker is passed to WorkerError
    ''' and does not stop the others.
    ''' </summary>
    Public Class AsyncServiceProvider
        Public Event WorkerError(ByVal Worker As AsyncWorker, ByVal ex As Exception)

        Private ReadOnly m_Workers As New List(Of AsyncWorker)
        Private ReadOnly m_Timer As Timer
        Private m_Running As Integer
        Private m_Stopped As Boolean

        Public Sub New(Optional ByVal TickMilliseconds As Integer = 1000)
            m_Timer = New Timer(AddressOf Tick, Nothing, TickMilliseconds, TickMilliseconds)
        End Sub

        ''' <summary>Registers Worker; it runs at the next tick.</summary>
        Public Sub AddWorker(ByVal Worker As AsyncWorker)
            SyncLock m_Workers
                Worker.NextRun = DateTime.MinValue
                If Not m_Workers.Contains(Worker) Then m_Workers.Add(Worker)
            End SyncLock
        End Sub

        ''' <summary>Removes every worker of type T. One running now finishes its run.</summary>
        Public Sub RemoveWorker(Of T As AsyncWorker)()
            SyncLock m_Workers
                m_Workers.RemoveAll(Function(w) TypeOf w Is T)
            End SyncLock
        End Sub

        ''' <summary>The registered worker of type T, or Nothing.</summary>
        Public Function GetWorker(Of T As AsyncWorker)() As T
            SyncLock m_Workers
                Return m_Workers.OfType(Of T)().FirstOrDefault()
            End SyncLock
        End Function

        ''' <summary>Runs the registered workers of type T at the next tick.</summary>
        Public Sub RunOnNextTick(Of T As AsyncWorker)()
            SyncLock m_Workers
                For Each w As T In m_Workers.OfType(Of T)()
                    w.RunRequested = True
                Next
            End SyncLock
        End Sub

        ''' <summary>Stops the timer and drops all workers; a run in progress is not waited for.</summary>
        Public Sub [Stop]()
            m_Stopped = True
            m_Timer.Change(Timeout.Infinite, Timeout.Infinite)
            SyncLock m_Workers
                m_Workers.Clear()
            End SyncLock
        End Sub

        Private Sub Tick(ByVal state As Object)
            ' A tick that comes while the previous one still runs is skipped.
            If Interlocked.Exchange(m_Running, 1) = 1 Then Exit Sub
            Try
                Dim due As New List(Of AsyncWorker)
                SyncLock m_Workers
                    For Each w As AsyncWorker In m_Workers
                        If w.RunRequested OrElse (w.NextRun <= DateTime.Now AndAlso (w.Interval > TimeSpan.Zero OrElse w.NextRun = DateTime.MinValue)) Then due.Add(w)
                    Next
                End SyncLock
                For Each w As AsyncWorker In due
                    If m_Stopped Then Exit For
                    w.RunRequested = False
                    w.NextRun = DateTime.Now + w.Interval
                    Try
                        w.DoWork()
                    Catch ex As Exception
                        RaiseEvent WorkerError(w, ex)
                    End Try
                Next
            Finally
                Interlocked.Exchange(m_Running, 0)
            End Try
        End Sub
    End Class

End Namespace
