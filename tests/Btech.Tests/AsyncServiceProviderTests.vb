Imports System.Threading
Imports Xunit
Imports Btech.Async

Public Class AsyncServiceProviderTests

    ''' <summary>
    ''' Interlocked.Increment keeps the count exact even if DoWork runs on another thread while the
    ''' test reads Runs.
    ''' </summary>
    Private Class CountingWorker
        Inherits AsyncWorker
        Public Runs As Integer
        Public Overrides Sub DoWork()
            Interlocked.Increment(Runs)
        End Sub
    End Class

    ''' <summary>
    ''' Polls every 10 ms for up to 5 seconds and returns quietly on timeout. The assertion that
    ''' follows it reports the failure.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim until As DateTime = DateTime.Now.AddSeconds(5)
        While Not Condition() AndAlso DateTime.Now < until
            Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub RunsRegisteredWorkerEveryIntervalUntilStopped()
        Dim asp As New AsyncServiceProvider(20)
        Dim w As New CountingWorker With {.Interval = TimeSpan.FromMilliseconds(40)}
        asp.AddWorker(w)
        WaitFor(Function() w.Runs >= 3)
        Assert.True(w.Runs >= 3)
        asp.Stop()
        ' The first pause lets any run already under way finish before the count is taken. Then
        ' 200 ms with no new run shows Stop held.
        Thread.Sleep(100)
        Dim afterStop As Integer = w.Runs
        Thread.Sleep(200)
        Assert.Equal(afterStop, w.Runs)
    End Sub

    <Fact>
    Public Sub RunOnNextTickRunsTheWorkerBeforeItsInterval()
        Dim asp As New AsyncServiceProvider(20)
        ' With a one-hour interval, a second run within the 5-second wait can only come from
        ' RunOnNextTick.
        Dim asked As New CountingWorker With {.Interval = TimeSpan.FromHours(1)}
        asp.AddWorker(asked)
        WaitFor(Function() asked.Runs = 1)
        asp.RunOnNextTick(Of CountingWorker)()
        WaitFor(Function() asked.Runs = 2)
        Assert.Equal(2, asked.Runs)
        asp.Stop()
    End Sub
End Class
